' Scales, re-fonts and places the program's floating panel forms on the chosen monitor. PanelPos
' takes a snapshot of each panel's current control sizes, positions and font sizes into the shared
' Ar_CtrlData array. Setup_Panel later multiplies that snapshot by the panel's zoom, opacity and
' font percentages in Ar_DBPanel, so the snapshot has to be taken first and is treated as the 100%
' baseline. SetPanelBounds asks IsOnScreen about every panel and passes the ones that fail (or all
' of them during setup) to SetPanelinBounds. SetPanelinBounds centres or edge-snaps each panel,
' pushes the Cargo, Waypoints and Summary panels apart from each other, and writes the new
' positions back into Ar_DBPanel. PreCheckZoomFactor and Panel_Resize compare the monitor size
' with the main interface and can rescale every panel, and GetMonitorArray lists the attached
' screens, widest first.
Imports System.Math
Imports System.Windows.Forms.Screen

Module MD_Panel_Positions
    ''' <summary>
    ''' Set by every SetPanelinBounds call and read by SetPanelBounds, so that the panel table is
    ''' saved once per pass no matter how many panels were moved.
    ''' </summary>
    Dim OffScreen As Boolean
    ''' <summary>
    ''' Once set, PreCheckZoomFactor skips its resize question. Only the Cancel answer and the
    ''' keep-this-monitor answer set it, and nothing in this module clears it again.
    ''' </summary>
    Dim ResizeIgnore As Boolean

#Region "Control Storage for individual Zoom factors"
    ''' <summary>
    ''' Number of screens found by the last GetMonitorArray call. It sets the upper bound of
    ''' Ar_Monitors' first dimension.
    ''' </summary>
    Public AzMonitors As Integer
    ''' <summary>
    ''' Late-bound two-dimensional array filled by GetMonitorArray: one row per monitor, widest
    ''' first, with columns 1 to 5 holding the screen index, width, height, X and Y.
    ''' </summary>
    Public Ar_Monitors
    ''' <summary>
    ''' Takes the baseline snapshot of all panels. Because it reads the controls' current sizes,
    ''' calling it after a panel has been zoomed would make the zoomed sizes the new baseline.
    ''' </summary>
    Public Sub PanelPos()
        ' Bounds: panel slots 0–26, attribute slots 0–7, top-level control index 0–250 and child
        ' index 0–290. A panel with more controls than that makes Store_PanelData throw.
        ' Allocating a new array also drops any earlier snapshot.
        Ar_CtrlData = New Object(26, 7, 250, 290) {}
        ' Picks the top or bottom variant of the main interface from where panel slot 1 was last
        ' placed. Example: ScreenSize.Y 0 and Height 1080 give a threshold of 540, so a stored top
        ' of 900 takes the bottom variant.
        If Ar_DBPanel(1, 4) < ScreenSize.Y + ScreenSize.Height / 2 Then
            If ClassicUI Then Store_PanelData(Panel_Classic_top, 1) Else Store_PanelData(Panel_MainUI_top, 1)
        Else
            If ClassicUI Then Store_PanelData(Panel_Classic_bottom, 1) Else Store_PanelData(Panel_MainUI_Bottom, 1)
        End If
        ' The second argument is the panel's slot number. The same numbers index Ar_DBPanel and
        ' the IsOnScreen calls in SetPanelBounds, so a panel has to keep one slot in all three
        ' places.
        Store_PanelData(Panel_Options, 2)
        Store_PanelData(Panel_Cargo, 3)
        Store_PanelData(Panel_Database, 4)
        Store_PanelData(Panel_Cartography, 5)
        Store_PanelData(Panel_Scan, 6)
        Store_PanelData(Panel_Waypoints, 7)
        Store_PanelData(Panel_Trade_Overview, 8)
        Store_PanelData(Panel_Commodities, 10)
        Store_PanelData(Panel_Route_Finder, 11)
        Store_PanelData(Panel_Route_Planner, 12)
        Store_PanelData(Panel_Personal, 13)
        Store_PanelData(Panel_Navigation, 14)
        ' Both summary variants share slot 15, and only the one currently in use is snapshotted.
        If NewSummaryPanel Then Store_PanelData(Panel_Sum2, 15) Else Store_PanelData(Panel_Summary, 15)
        Store_PanelData(Panel_Minimap, 16)
        Store_PanelData(Panel_EventReporter, 20)
        Store_PanelData(Panel_Notes, 21)
        Store_PanelData(Panel_Map, 22)
        Store_PanelData(Panel_Factions, 23)
        Store_PanelData(Panel_Shopping, 24)
        Store_PanelData(Panel_Missions, 25)
        Store_PanelData(Panel_SummaryInfo, 26)
    End Sub
    ''' <summary>
    ''' Records one panel into Ar_CtrlData(pn, …). Attribute slot 0 and slot 6 hold the two numbers
    ''' from the form's Tag and slot 7 holds the form itself. For each control, slots 1–5 hold
    ''' width, height, top, left and font size. The third index is the control's position in name
    ''' order and the fourth is 0 for the control itself or 1.. for its children.
    ''' </summary>
    Public Sub Store_PanelData(panel As Form, pn As Long)
        Dim ctrlAzSub As Long = 0 ' how many sub controls?
        Dim top As Integer
        Dim left As Integer
        Dim tmp As String = CStr(panel.Tag)
        ' Val stops reading at the first non-numeric character, so the trailing ";" on the left
        ' part does no harm. Example: Tag "800;600" gives InStr 4, Left "800;" → 800, and Right of
        ' the last 3 characters "600" → 600. Without a ";" the first value becomes 0 and the whole
        ' tag is read as the second.
        top = Val(Microsoft.VisualBasic.Left(tmp, InStr(tmp, ";"))) : left = Val(Microsoft.VisualBasic.Right(tmp, Len(panel.Tag) - InStr(tmp, ";")))
        Dim k As Long = 0 ' First item
        ' Setup_Panel later applies this first Tag value as the panel's Width.
        Ar_CtrlData(pn, 0, 0, 0) = top
        ' Setup_Panel later applies this second Tag value as the panel's Height.
        Ar_CtrlData(pn, 6, 0, 0) = left
        ' Panel_Resize uses this reference to find out which slots were actually filled.
        Ar_CtrlData(pn, 7, 0, 0) = panel '7=panel; index 0 for the panel itself

        ' Sorting by name gives each control a fixed index k. Setup_Panel and UpdateSub repeat the
        ' same ordering, so renaming, adding or removing a control shifts the indices of every
        ' control that sorts after it.
        For Each ctrl As Control In panel.Controls.Cast(Of Object).OrderBy(Function(c) c.name)
            Ar_CtrlData(pn, 1, k, 0) = ctrl.Width '1=width
            Ar_CtrlData(pn, 2, k, 0) = ctrl.Height '2=height
            Ar_CtrlData(pn, 3, k, 0) = ctrl.Top '3=top
            Ar_CtrlData(pn, 4, k, 0) = ctrl.Left '4=left
            Ar_CtrlData(pn, 5, k, 0) = ctrl.Font.Size '5=font
            ' Lets the message loop run while large panels are being walked, so the UI stays
            ' responsive.
            Application.DoEvents()

            ' Only direct children are recorded. Grandchildren get no entry, and Setup_Panel does
            ' not resize them.
            If ctrl.HasChildren Then
                ctrlAzSub = 0
                ' Children are numbered from 1 in name order, because index 0 of the fourth
                ' dimension belongs to the parent control itself.
                For Each subctrl As Control In ctrl.Controls.Cast(Of Object).OrderBy(Function(c) c.name)
                    ctrlAzSub = ctrlAzSub + 1
                    Ar_CtrlData(pn, 1, k, ctrlAzSub) = subctrl.Width
                    Ar_CtrlData(pn, 2, k, ctrlAzSub) = subctrl.Height
                    Ar_CtrlData(pn, 3, k, ctrlAzSub) = subctrl.Top
                    Ar_CtrlData(pn, 4, k, ctrlAzSub) = subctrl.Left
                    Ar_CtrlData(pn, 5, k, ctrlAzSub) = subctrl.Font.Size
                    Application.DoEvents()
                Next subctrl
            End If
            k = k + 1
        Next ctrl
        ' Forces a collection once the panel has been walked. The LINQ enumerations above leave
        ' temporary objects behind.
        GC.Collect()
    End Sub
#End Region

#Region "Controls Positions"
    ''' <summary>
    ''' Applies zoom, opacity and font scaling to one panel from its Ar_CtrlData snapshot. With
    ''' reset False each step takes its percentage from Ar_DBPanel(pn, 5/6/7) and turns on its
    ''' shared CHK_ flag. With reset True the caller's fact is used for every step, and only the
    ''' steps whose CHK_Zoom, CHK_Opa or CHK_Font flag is already set are run.
    ''' </summary>
    Public Sub Setup_Panel(panel As Form, pn As Long, reset As Boolean, fact As Double)
        Dim k As Long
        Dim subctrlAz As Long
        ' A lazy, name-sorted query that is enumerated again by each For Each below. Its order
        ' must match the one used in Store_PanelData, otherwise the sizes land on the wrong
        ' controls.
        Dim collection = panel.Controls.Cast(Of Object).OrderBy(Function(ctrl) ctrl.Name)

        ' Overall Zoom Factor
        If reset = False Then
            ' Ar_DBPanel column 5 holds the zoom as a percentage. For example, 80 gives a factor
            ' of 0.8.
            fact = Ar_DBPanel(pn, 5) / 100
            CHK_Zoom = True
        End If

        If CHK_Zoom Then
            ' Ar_DBPanel column 4 is the panel's top and column 3 its left, in screen coordinates.
            panel.Top = Ar_DBPanel(pn, 4)
            panel.Left = Ar_DBPanel(pn, 3)

            For Each ctrl As Control In collection
                ' Width and height never drop below 1 pixel. Example: a stored width of 300 at
                ' factor 0.8 becomes 240, while a stored width of 1 at 0.5 gives 0.5 and is
                ' clamped to 1. The assignment to the Integer property rounds the product.
                If Ar_CtrlData(pn, 1, k, 0) * fact < 1 Then ctrl.Width = 1 Else ctrl.Width = Ar_CtrlData(pn, 1, k, 0) * fact
                If Ar_CtrlData(pn, 2, k, 0) * fact < 1 Then ctrl.Height = 1 Else ctrl.Height = Ar_CtrlData(pn, 2, k, 0) * fact
                ' Positions are scaled without any clamp, so they shrink towards the panel's
                ' origin together with the sizes.
                ctrl.Top = Ar_CtrlData(pn, 3, k, 0) * fact
                ctrl.Left = Ar_CtrlData(pn, 4, k, 0) * fact

                ' Children are matched to their stored sizes by their position in name order,
                ' which is the same numbering Store_PanelData used.
                If ctrl.HasChildren Then
                    subctrlAz = 0
                    For Each subctrl As Control In ctrl.Controls.Cast(Of Object).OrderBy(Function(c) c.name)
                        subctrlAz += 1
                        If Ar_CtrlData(pn, 1, k, subctrlAz) * fact < 1 Then subctrl.Width = 1 Else subctrl.Width = Ar_CtrlData(pn, 1, k, subctrlAz) * fact
                        If Ar_CtrlData(pn, 2, k, subctrlAz) * fact < 1 Then subctrl.Height = 1 Else subctrl.Height = Ar_CtrlData(pn, 2, k, subctrlAz) * fact
                        subctrl.Top = Ar_CtrlData(pn, 3, k, subctrlAz) * fact
                        subctrl.Left = Ar_CtrlData(pn, 4, k, subctrlAz) * fact
                    Next subctrl
                End If
                k = k + 1
                Application.DoEvents()
            Next ctrl
            ' The panel is resized after its controls, from the two Tag values stored at snapshot
            ' time.
            panel.Width = Ar_CtrlData(pn, 0, 0, 0) * fact
            panel.Height = Ar_CtrlData(pn, 6, 0, 0) * fact
        End If

        ' A panel at opacity 0 keeps the zoom fact from the step above. In that case only the
        ' shared CHK_Opa flag decides whether that value is written as the opacity.
        If panel.Opacity <> 0 And reset = False Then
            fact = Ar_DBPanel(pn, 6) / 100
            CHK_Opa = True
        End If

        If CHK_Opa Then panel.Opacity = fact

        ' Font Factor
        If reset = False Then
            ' Ar_DBPanel column 7 is the font percentage. Panel_Resize stores it in steps of 5.
            fact = Ar_DBPanel(pn, 7) / 100
            CHK_Font = True
        End If

        If CHK_Font Then
            k = 0
            For Each ctrl As Control In collection
                ' A stored font size of 0 is replaced with 12 in the snapshot itself, so later
                ' calls also use 12. The child sizes used by UpdateSub get no such fallback.
                If Ar_CtrlData(pn, 5, k, 0) = 0 Then Ar_CtrlData(pn, 5, k, 0) = 12

                ' Ordinary text controls are the ones whose names match none of the symbol
                ' patterns. Mid(Name, 4, 6) looks at characters 4–9: for "CB_Select" that is
                ' "Select". To move a control to a symbol font, its name has to be excluded here
                ' as well as listed in one of the branches below.
                If Right(ctrl.Name, 4) <> "_WD0" And Right(ctrl.Name, 4) <> "_WD1" And Right(ctrl.Name, 4) <> "_WD2" And Right(ctrl.Name, 4) <> "_WD3" And
                        Microsoft.VisualBasic.Left(ctrl.Name, 5) <> "Check" And Microsoft.VisualBasic.Left(ctrl.Name, 4) <> "Fail" And Microsoft.VisualBasic.Left(ctrl.Name, 6) <> "Sell_I" And
                        Microsoft.VisualBasic.Left(ctrl.Name, 5) <> "Buy_I" And Microsoft.VisualBasic.Left(ctrl.Name, 7) <> "Stock_I" And Not ctrl.Name.Contains("Icon") And
                        Mid(ctrl.Name, 4, 6) <> "Select" And Mid(ctrl.Name, 4, 3) <> "Del" And Microsoft.VisualBasic.Left(ctrl.Name, 9) <> "SS_Region" And Microsoft.VisualBasic.Left(ctrl.Name, 9) <> "BTN_Store" _
                    And Microsoft.VisualBasic.Right(ctrl.Name, 6) <> "Symbol" Then
                    ' Top-level text controls are always set to bold in the program's text font,
                    ' whatever style they had before.
                    ctrl.Font = New Font(VELRELIN_Font_txt, Ar_CtrlData(pn, 5, k, 0) * fact, FontStyle.Bold)

                Else

                    ' Each symbol family below tests the same name patterns that excluded the
                    ' control above. A name that matches several branches gets the font of the
                    ' last one that matches.
                    If Right(ctrl.Name, 4) = "_WD0" Or Microsoft.VisualBasic.Right(ctrl.Name, 6) = "Symbol" Then
                        ctrl.Font = New Font("Webdings", Ar_CtrlData(pn, 5, k, 0) * fact)
                    End If

                    If Right(ctrl.Name, 4) = "_WD1" Or Mid(ctrl.Name, 4, 6) = "Select" Or Microsoft.VisualBasic.Left(ctrl.Name, 5) = "Check" Then
                        ctrl.Font = New Font("Wingdings", Ar_CtrlData(pn, 5, k, 0) * fact)
                    End If

                    If Right(ctrl.Name, 4) = "_WD2" Or Microsoft.VisualBasic.Left(ctrl.Name, 4) = "Fail" Or Mid(ctrl.Name, 4, 3) = "Del" Or
                            Microsoft.VisualBasic.Left(ctrl.Name, 9) = "SS_Region" Or Microsoft.VisualBasic.Left(ctrl.Name, 9) = "BTN_Store" Then
                        ctrl.Font = New Font("Wingdings 2", Ar_CtrlData(pn, 5, k, 0) * fact)
                    End If

                    ' The exact names tested here only take effect if they also fail the text-font
                    ' test above, because only then does execution reach this Else branch.
                    If Right(ctrl.Name, 4) = "_WD3" Or ctrl.Name = "BTN_SFind_Station" Or ctrl.Name = "Panel_Zoom" Or ctrl.Name = "Panel_Font" Or
                            Microsoft.VisualBasic.Left(ctrl.Name, 6) = "Sell_I" Or Microsoft.VisualBasic.Left(ctrl.Name, 5) = "Buy_I" Or Microsoft.VisualBasic.Left(ctrl.Name, 7) = "Stock_I" _
                            Or ctrl.Name.Contains("Icon") Then
                        ctrl.Font = New Font("Wingdings 3", Ar_CtrlData(pn, 5, k, 0) * fact)
                    End If

                End If

                ' These two container panels keep their children's fonts unchanged. Every other
                ' container passes its own index k, so UpdateSub can find the children's stored
                ' sizes.
                If ctrl.HasChildren And ctrl.Name <> "Panel_SystemMap_Expanded" And ctrl.Name <> "Panel_SystemContent" Then UpdateSub(ctrl.Controls, pn, k, fact)
                k = k + 1
            Next ctrl
        End If
        ' Re-checks every panel, not only this one, so a zoom that pushes any panel past the
        ' screen edge moves it back right away.
        SetPanelBounds(MonitorID, False)
        panel.Refresh()
    End Sub
    ''' <summary>
    ''' Re-fonts the direct children of one control. x1 is the parent's index k and x2 the font
    ''' factor. Children are numbered in name order starting at 1, the same way Store_PanelData
    ''' numbered them.
    ''' </summary>
    Private Sub UpdateSub(controls As Control.ControlCollection, pn As Long, x1 As Long, x2 As Double)
        Dim ctrlAzSub As Long
        If controls IsNot Nothing Then
            For Each ctrl As Control In controls.Cast(Of Object).OrderBy(Function(C) C.Name)
                ' The counter goes up before the PictureBox check, so skipped picture boxes still
                ' take up their index and later children stay aligned with their stored sizes.
                ctrlAzSub += 1
                If TypeOf ctrl IsNot PictureBox Then
                    ' The child list excludes more patterns than the top level: the "Set_" prefix
                    ' and names ending in "close", "Reset", "Search", "Minus" or "Plus".
                    If Right(ctrl.Name, 4) <> "_WD0" And Right(ctrl.Name, 4) <> "_WD1" And Right(ctrl.Name, 4) <> "_WD2" And Right(ctrl.Name, 4) <> "_WD3" And
                            Microsoft.VisualBasic.Left(ctrl.Name, 4) <> "Set_" And Microsoft.VisualBasic.Left(ctrl.Name, 5) <> "Check" And Microsoft.VisualBasic.Left(ctrl.Name, 4) <> "Fail" And Microsoft.VisualBasic.Left(ctrl.Name, 6) <> "Sell_I" And
                            Microsoft.VisualBasic.Left(ctrl.Name, 5) <> "Buy_I" And Microsoft.VisualBasic.Left(ctrl.Name, 7) <> "Stock_I" And Not ctrl.Name.Contains("Icon") And Microsoft.VisualBasic.Right(ctrl.Name, 5) <> "close" And
                            Mid(ctrl.Name, 4, 6) <> "Select" And Mid(ctrl.Name, 4, 3) <> "Del" And Microsoft.VisualBasic.Right(ctrl.Name, 5) <> "Reset" And Microsoft.VisualBasic.Left(ctrl.Name, 9) <> "SS_Region" And Microsoft.VisualBasic.Left(ctrl.Name, 9) <> "BTN_Store" And
                            Microsoft.VisualBasic.Right(ctrl.Name, 6) <> "Search" And Microsoft.VisualBasic.Right(ctrl.Name, 5) <> "Minus" And Microsoft.VisualBasic.Right(ctrl.Name, 4) <> "Plus" Then
                        ' Unlike top-level controls, children keep their current bold or regular
                        ' style.
                        If ctrl.Font.Bold Then
                            ctrl.Font = New Font(VELRELIN_Font_txt, Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2, FontStyle.Bold)
                        Else
                            ctrl.Font = New Font(VELRELIN_Font_txt, Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2, FontStyle.Regular)
                        End If
                    Else
                        If Right(ctrl.Name, 4) = "_WD0" Or Microsoft.VisualBasic.Right(ctrl.Name, 5) = "Reset" Or Microsoft.VisualBasic.Right(ctrl.Name, 6) = "Search" Then
                            ctrl.Font = New Font("Webdings", Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2)
                        End If

                        If Right(ctrl.Name, 4) = "_WD1" Or Mid(ctrl.Name, 4, 6) = "Select" Or Microsoft.VisualBasic.Left(ctrl.Name, 5) = "Check" Then
                            ctrl.Font = New Font("Wingdings", Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2)
                        End If

                        If Right(ctrl.Name, 4) = "_WD2" Or Microsoft.VisualBasic.Left(ctrl.Name, 4) = "Fail" Or Microsoft.VisualBasic.Right(ctrl.Name, 5) = "close" Or Mid(ctrl.Name, 4, 3) = "Del" Or
                                Microsoft.VisualBasic.Left(ctrl.Name, 9) = "SS_Region" Or Microsoft.VisualBasic.Left(ctrl.Name, 9) = "BTN_Store" Then
                            ctrl.Font = New Font("Wingdings 2", Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2)
                        End If

                        ' Among "Set_" children only Set_DB_left and Set_DB_right get a symbol
                        ' font. Any other "Set_" child matches no branch and keeps the font it
                        ' already had.
                        If Right(ctrl.Name, 4) = "_WD3" Or ctrl.Name = "Panel_Zoom" Or ctrl.Name = "Panel_Font" Or ctrl.Name = "Set_DB_left" Or ctrl.Name = "Set_DB_right" Or
                                Microsoft.VisualBasic.Left(ctrl.Name, 6) = "Sell_I" Or Microsoft.VisualBasic.Left(ctrl.Name, 5) = "Buy_I" Or Microsoft.VisualBasic.Left(ctrl.Name, 7) = "Stock_I" Or ctrl.Name.Contains("Icon") Or
                                Microsoft.VisualBasic.Right(ctrl.Name, 5) = "Minus" Or Microsoft.VisualBasic.Right(ctrl.Name, 4) = "Plus" Then
                            ctrl.Font = New Font("Wingdings 3", Ar_CtrlData(pn, 5, x1, ctrlAzSub) * x2)
                        End If

                    End If
                End If
            Next ctrl
        End If
    End Sub
    ''' <summary>
    ''' Entry point that re-checks all panels on the monitor currently selected.
    ''' </summary>
    Public Sub Check_Panels()
        SetPanelBounds(MonitorID, False)
    End Sub

    ''' <summary>
    ''' Brings panels back onto ScreenSize. With setup False only panels that IsOnScreen reports as
    ''' off-screen are moved; with setup True every listed panel is placed again. FreePanelPos turns
    ''' off all placement, including the save at the end.
    ''' </summary>
    Public Sub SetPanelBounds(ID As Integer, setup As Boolean)
        If Not FreePanelPos Then
            If ClassicUI Then
                ' Only the variant of the main interface that is currently active is checked. Both
                ' variants write their position into Ar_DBPanel slot 1.
                If Not IsOnScreen(Panel_Classic, 1) Or setup Then SetPanelinBounds(Panel_Classic, ScreenSize)
            Else
                If Not IsOnScreen(Panel_MainUI, 1) Or setup Then SetPanelinBounds(Panel_MainUI, ScreenSize)
            End If
            If Not IsOnScreen(Panel_Options, 2) Or setup Then SetPanelinBounds(Panel_Options, ScreenSize)
            If Not IsOnScreen(Panel_Database, 4) Or setup Then SetPanelinBounds(Panel_Database, ScreenSize)
            If Not IsOnScreen(Panel_Cartography, 5) Or setup Then SetPanelinBounds(Panel_Cartography, ScreenSize)
            If Not IsOnScreen(Panel_Scan, 6) Or setup Then SetPanelinBounds(Panel_Scan, ScreenSize)
            If Not IsOnScreen(Panel_Trade_Overview, 8) Or setup Then SetPanelinBounds(Panel_Trade_Overview, ScreenSize)
            If Not IsOnScreen(Panel_Commodities, 10) Or setup Then SetPanelinBounds(Panel_Commodities, ScreenSize)
            If Not IsOnScreen(Panel_Route_Finder, 11) Or setup Then SetPanelinBounds(Panel_Route_Finder, ScreenSize)
            If Not IsOnScreen(Panel_Route_Planner, 12) Or setup Then SetPanelinBounds(Panel_Route_Planner, ScreenSize)
            If Not IsOnScreen(Panel_Personal, 13) Or setup Then SetPanelinBounds(Panel_Personal, ScreenSize)
            If Not IsOnScreen(Panel_Navigation, 14) Or setup Then SetPanelinBounds(Panel_Navigation, ScreenSize)
            ' The camera panel has no on-screen check. It is placed only during setup, and its
            ' position goes to the application settings instead of Ar_DBPanel.
            If setup Then SetPanelinBounds(Panel_Camera, ScreenSize)
            ' Cargo, Waypoints and Summary are handled after the others and in this order. Placing
            ' one of them can move the other two, and each is then checked with those updated
            ' positions.
            If Not IsOnScreen(Panel_Cargo, 3) Or setup Then SetPanelinBounds(Panel_Cargo, ScreenSize)
            If Not IsOnScreen(Panel_Waypoints, 7) Or setup Then SetPanelinBounds(Panel_Waypoints, ScreenSize)
            If NewSummaryPanel Then
                If Not IsOnScreen(Panel_Sum2, 15) Or setup Then SetPanelinBounds(Panel_Sum2, ScreenSize)
            Else
                If Not IsOnScreen(Panel_Summary, 15) Or setup Then SetPanelinBounds(Panel_Summary, ScreenSize)
            End If
            If Not IsOnScreen(Panel_Minimap, 16) Or setup Then SetPanelinBounds(Panel_Minimap, ScreenSize)
            If Not IsOnScreen(Panel_EventReporter, 20) Or setup Then SetPanelinBounds(Panel_EventReporter, ScreenSize)
            If Not IsOnScreen(Panel_Notes, 21) Or setup Then SetPanelinBounds(Panel_Notes, ScreenSize)
            If Not IsOnScreen(Panel_Map, 22) Or setup Then SetPanelinBounds(Panel_Map, ScreenSize)
            If Not IsOnScreen(Panel_Factions, 23) Or setup Then SetPanelinBounds(Panel_Factions, ScreenSize)
            If Not IsOnScreen(Panel_Shopping, 24) Or setup Then SetPanelinBounds(Panel_Shopping, ScreenSize)
            If Not IsOnScreen(Panel_Missions, 25) Or setup Then SetPanelinBounds(Panel_Missions, ScreenSize)
            ' Saves the panel table and the settings once per pass, only if SetPanelinBounds ran
            ' at least once.
            If OffScreen Then
                OffScreen = False
                DB_Panels_ModEntry()
                My.Settings.Save()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Places one form inside rectangle PP, chosen by its Name, and records the result in that
    ''' panel's Ar_DBPanel slot (columns 3 = left, 4 = top). Most panels are simply centred. Cargo,
    ''' Waypoints and Summary are snapped to the top or bottom edge and kept from overlapping each
    ''' other.
    ''' </summary>
    Public Sub SetPanelinBounds(frm As Form, PP As Rectangle)
        ' Marks that something was placed, so that SetPanelBounds saves afterwards.
        OffScreen = True
        If frm.Name = "Panel_Classic" Then
            ' Centres horizontally. Example: PP.X 1920, Width 2560 and a form 800 wide give 1920 +
            ' 1280 − 400 = 2800.
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2))
            ' Snaps to the bottom edge when the current top lies below the monitor's midpoint, and
            ' to the top edge otherwise. Unlike the Cargo rule below, the panel's height is not
            ' part of the threshold.
            If frm.Top > PP.Y + PP.Height / 2 Then frm.Top = PP.Y + PP.Height - frm.Height Else frm.Top = PP.Y
            Ar_DBPanel(1, 3) = frm.Left : Ar_DBPanel(1, 4) = frm.Top
        End If
        If frm.Name = "Panel_MainUI" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2))
            If frm.Top > PP.Y + PP.Height / 2 Then frm.Top = PP.Y + PP.Height - frm.Height Else frm.Top = PP.Y
            Ar_DBPanel(1, 3) = frm.Left : Ar_DBPanel(1, 4) = frm.Top
        End If
        If frm.Name = "Panel_Options" Then
            ' Centres in both directions. The same formula is used by every centred panel below,
            ' each writing to its own Ar_DBPanel slot.
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(2, 3) = frm.Left : Ar_DBPanel(2, 4) = frm.Top
        End If

        If frm.Name = "Panel_Database" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(4, 3) = frm.Left : Ar_DBPanel(4, 4) = frm.Top
        End If

        If frm.Name = "Panel_Cartography" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(5, 3) = frm.Left : Ar_DBPanel(5, 4) = frm.Top
        End If

        If frm.Name = "Panel_Scan" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(6, 3) = frm.Left : Ar_DBPanel(6, 4) = frm.Top
        End If

        If frm.Name = "Panel_Trade_Overview" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(8, 3) = frm.Left : Ar_DBPanel(8, 4) = frm.Top
        End If

        If frm.Name = "Panel_Commodities" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(10, 3) = frm.Left : Ar_DBPanel(10, 4) = frm.Top
        End If

        If frm.Name = "Panel_Route_Finder" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(11, 3) = frm.Left : Ar_DBPanel(11, 4) = frm.Top
        End If

        If frm.Name = "Panel_Route_Planner" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(12, 3) = frm.Left : Ar_DBPanel(12, 4) = frm.Top
        End If

        If frm.Name = "Panel_Personal" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(13, 3) = frm.Left : Ar_DBPanel(13, 4) = frm.Top
        End If

        If frm.Name = "Panel_Notes" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(21, 3) = frm.Left : Ar_DBPanel(21, 4) = frm.Top
        End If

        If frm.Name = "Panel_Navigation" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(14, 3) = frm.Left : Ar_DBPanel(14, 4) = frm.Top
        End If

        If frm.Name = "Panel_Camera" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            ' The camera position is kept in the application settings and saved right away.
            My.Settings.CamLeft = frm.Left : My.Settings.CamTop = frm.Top
            My.Settings.Save()
        End If

        If frm.Name = "Panel_Missions" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            ' This centred placement also saves the settings. The Panel_Missions branch further
            ' down then centres it again with the same values.
            Ar_DBPanel(25, 3) = frm.Left : Ar_DBPanel(25, 4) = frm.Top
            My.Settings.Save()
        End If

        If frm.Name = "Panel_Cargo" Then
            ' Vertically the panel always ends on the top or bottom edge. Values outside the
            ' monitor are clamped, and otherwise the half it sits in decides. For example, with
            ' height 1080 and a panel 400 high the threshold is (1080 - 400) / 2 = 340, so Top 500
            ' goes to the bottom at Y + 680. The threshold is measured from PP.Y.
            If frm.Top < PP.Y Then
                frm.Top = PP.Y
            ElseIf frm.Top + frm.Height > PP.Y + PP.Height Then
                frm.Top = PP.Y + PP.Height - frm.Height
            ElseIf frm.Top > PP.Y + (PP.Height - frm.Height) / 2 Then
                frm.Top = PP.Y + PP.Height - frm.Height
            Else
                frm.Top = PP.Y
            End If
            ' Horizontally the panel is only clamped inside the monitor, not snapped.
            If frm.Left < PP.X Then
                frm.Left = PP.X
            ElseIf frm.Left + frm.Width > PP.X + PP.Width Then
                frm.Left = PP.X + PP.Width - frm.Width
            End If

            ' When all three edge panels are visible, the screen is split into thirds and each
            ' panel is placed in a free third, chosen by its Left coordinate.
            If Show_Summary And Show_Waypoint And Not NewSummaryPanel Then
                Dim stfc_s As Boolean = True : Dim stfc_c As Boolean = True
                ' Thirds example: PP.X 0 and Width 1920 give a left third below 640, a centre
                ' third from 640 up to 1280 and a right third from 1280.
                Dim c_s As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Waypoints.Left < PP.X + (PP.Width / 3)
                ' stfc_s stays True only when neither Summary nor Waypoints starts in the centre
                ' third.
                If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                ' stfc_c stays True only when neither of them starts in the right third.
                If Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False

                ' Overlap is tested only horizontally, against the width of the Summary_BG control
                ' rather than the form, so panels on opposite edges still count as overlapping.
                If (frm.Left + frm.Width >= Panel_Summary.Left And frm.Left <= Panel_Summary.Left + Panel_Summary.Summary_BG.Width) Then 'Close to Summary
                    ' If the right third is free, Summary moves to the right edge and the centre
                    ' third is checked again. Example: Width 1920, Summary_BG 300 wide and
                    ' Waypoints at 700 put Summary at 1620, find the centre taken and put Cargo at
                    ' 0.
                    If stfc_c Then
                        Panel_Summary.Left = PP.X + PP.Width - Panel_Summary.Summary_BG.Width
                        stfc_c = False : stfc_s = True
                        Dim c_c As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Waypoints.Left < PP.X + (PP.Width / 3)
                        If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        ' If only the centre is free, Summary is centred there, and Cargo goes to
                        ' the right edge if that third is still free, otherwise to the left edge.
                        If stfc_s Then
                            Panel_Summary.Left = PP.X + ((PP.Width - Panel_Summary.Summary_BG.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim c_c As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Waypoints.Left < PP.X + (PP.Width / 3)
                            If Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            ' With both the centre and the right taken, Summary goes to the left
                            ' edge and Cargo takes whichever third is free after that, the centre
                            ' first.
                            Panel_Summary.Left = PP.X
                            stfc_c = True : stfc_s = True
                            If Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    ' Summary may have moved, so its position is written back into its own slot.
                    Ar_DBPanel(15, 3) = Panel_Summary.Left : Ar_DBPanel(15, 4) = Panel_Summary.Top
                End If

                ' The stfc flags still hold the values left by the Summary step above, so this
                ' test sees the third that was just given to Summary as taken.
                If (frm.Left + frm.Width >= Panel_Waypoints.Left And frm.Left <= Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width) Then 'Close to Waypoints
                    If stfc_c Then
                        Panel_Waypoints.Left = PP.X + PP.Width - Panel_Waypoints.FRM_Bookmarks.Width
                        stfc_c = False : stfc_s = True
                        Dim c_c As Boolean = Panel_Waypoints.Left < PP.X + (PP.Width / 3) Or Panel_Summary.Left < PP.X + (PP.Width / 3)
                        If (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        If stfc_s Then
                            Panel_Waypoints.Left = PP.X + ((PP.Width - Panel_Waypoints.FRM_Bookmarks.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim c_c As Boolean = Panel_Waypoints.Left < PP.X + (PP.Width / 3) Or Panel_Summary.Left < PP.X + (PP.Width / 3)
                            If Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            Panel_Waypoints.Left = PP.X
                            stfc_c = True : stfc_s = True
                            If Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    Ar_DBPanel(7, 3) = Panel_Waypoints.Left : Ar_DBPanel(7, 4) = Panel_Waypoints.Top
                End If
            ElseIf Show_Summary And Not NewSummaryPanel Then
                ' In VB, And binds tighter than Or, so this reads (both at top) Or (both at
                ' bottom). The AndAlso then requires Cargo's left edge to lie within Summary's
                ' span.
                If (frm.Top = PP.Y And Panel_Summary.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Summary.Top = PP.Y + PP.Height - Panel_Summary.Height) _
                    AndAlso (frm.Left >= Panel_Summary.Left And frm.Left <= Panel_Summary.Left + Panel_Summary.Summary_BG.Width) Then
                    ' The two edge cases assume Summary is at the same edge. The panel is moved
                    ' just past Summary_BG's width from that edge.
                    If frm.Left = PP.X Then
                        frm.Left = PP.X + Panel_Summary.Summary_BG.Width
                    ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                        frm.Left = PP.X + PP.Width - Panel_Summary.Summary_BG.Width - frm.Width
                    ElseIf frm.Left + (frm.Width / 2) > PP.X + ((PP.Width - frm.Width) / 2) Then
                        If Panel_Summary.Left - (frm.Width) < PP.X Then
                            frm.Left = Panel_Summary.Left + Panel_Summary.Summary_BG.Width
                        Else
                            frm.Left = Panel_Summary.Left - frm.Width
                        End If
                    Else
                        frm.Left = Panel_Summary.Left + Panel_Summary.Summary_BG.Width
                    End If
                End If
            Else
                ' This branch also runs when NewSummaryPanel is set or Show_Summary is off, and it
                ' always tests against Panel_Waypoints.
                If (frm.Top = PP.Y And Panel_Waypoints.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Waypoints.Top = PP.Y + PP.Height - Panel_Waypoints.Height) _
                    AndAlso (frm.Left >= Panel_Waypoints.Left And frm.Left <= Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width) Then
                    If frm.Left = PP.X Then
                        frm.Left = PP.X + Panel_Waypoints.FRM_Bookmarks.Width
                    ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                        frm.Left = PP.X + PP.Width - Panel_Waypoints.FRM_Bookmarks.Width - frm.Width
                    ElseIf frm.Left + frm.Width > PP.X + ((PP.Width - frm.Width) / 2) Then
                        If Panel_Waypoints.Left - frm.Width < PP.X Then
                            frm.Left = Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width
                        Else
                            frm.Left = Panel_Waypoints.Left - frm.Width
                        End If
                    Else
                        frm.Left = Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width
                    End If
                End If
            End If
            ' Cargo's own slot 3 is written last, after any sideways move.
            Ar_DBPanel(3, 3) = frm.Left : Ar_DBPanel(3, 4) = frm.Top
        End If

        ' Same edge snapping and three-way layout as Cargo, with Waypoints as the moving panel and
        ' Summary and Cargo as the other two.
        If frm.Name = "Panel_Waypoints" Then
            If frm.Top < PP.Y Then
                frm.Top = PP.Y
            ElseIf frm.Top + frm.Height > PP.Y + PP.Height Then
                frm.Top = PP.Y + PP.Height - frm.Height
            ElseIf frm.Top > PP.Y + (PP.Height - frm.Height) / 2 Then
                frm.Top = PP.Y + PP.Height - frm.Height
            Else
                frm.Top = PP.Y
            End If
            If frm.Left < PP.X Then
                frm.Left = PP.X
            ElseIf frm.Left + frm.Width > PP.X + PP.Width Then
                frm.Left = PP.X + PP.Width - frm.Width
            End If

            ' The three-thirds layout needs Summary and Cargo both visible and the old summary
            ' panel in use.
            If Show_Summary And Show_Cargo And Not NewSummaryPanel Then
                Dim stfc_s As Boolean = True : Dim stfc_c As Boolean = True
                Dim cspfc As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                If (Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2)) Then stfc_c = False

                If (frm.Left + frm.Width >= Panel_Summary.Left And frm.Left <= Panel_Summary.Left + Panel_Summary.Summary_BG.Width) Then 'Close to Summary
                    If stfc_c Then
                        Panel_Summary.Left = PP.X + PP.Width - Panel_Summary.Summary_BG.Width
                        stfc_c = False : stfc_s = True
                        Dim stfc As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                        If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        If stfc_s Then
                            Panel_Summary.Left = PP.X + ((PP.Width - Panel_Summary.Summary_BG.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim stfc As Boolean = Panel_Summary.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                            If Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            Panel_Summary.Left = PP.X : stfc_c = True : stfc_s = True
                            If Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    Ar_DBPanel(15, 3) = Panel_Summary.Left : Ar_DBPanel(15, 4) = Panel_Summary.Top
                End If

                ' Overlap with Cargo uses the FRM_Commodities width, just as Cargo's own branch
                ' uses the FRM_Bookmarks width for Waypoints.
                If (frm.Left + frm.Width >= Panel_Cargo.Left And frm.Left <= Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width) Then 'Close to Cargo
                    If stfc_c Then
                        Panel_Cargo.Left = PP.X + PP.Width - Panel_Cargo.FRM_Commodities.Width
                        stfc_c = False : stfc_s = True
                        Dim stfc As Boolean = Panel_Cargo.Left < PP.X + (PP.Width / 3) Or Panel_Summary.Left < PP.X + (PP.Width / 3)
                        If (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        If stfc_s Then
                            Panel_Cargo.Left = PP.X + ((PP.Width - Panel_Cargo.FRM_Commodities.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim stfc As Boolean = Panel_Cargo.Left < PP.X + (PP.Width / 3) Or Panel_Summary.Left < PP.X + (PP.Width / 3)
                            If Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            Panel_Cargo.Left = PP.X
                            stfc_c = True : stfc_s = True
                            If Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Summary.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Summary.Left >= PP.X + (PP.Width / 3) And Panel_Summary.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    ' Cargo may have moved, so slot 3 is updated before Waypoints' own slot 7
                    ' below.
                    Ar_DBPanel(3, 3) = Panel_Cargo.Left : Ar_DBPanel(3, 4) = Panel_Cargo.Top
                End If
            ElseIf Show_Summary And Not NewSummaryPanel Then
                If (frm.Top = PP.Y And Panel_Summary.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Summary.Top = PP.Y + PP.Height - Panel_Summary.Height) _
                    AndAlso (frm.Left >= Panel_Summary.Left And frm.Left <= Panel_Summary.Left + Panel_Summary.Summary_BG.Width) Then
                    If frm.Left = PP.X Then
                        frm.Left = PP.X + Panel_Summary.Summary_BG.Width
                    ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                        frm.Left = PP.X + PP.Width - Panel_Summary.Summary_BG.Width - frm.Width
                    ElseIf frm.Left + (frm.Width / 2) > PP.X + ((PP.Width - frm.Width) / 2) Then
                        If Panel_Summary.Left - frm.Width < PP.X Then
                            frm.Left = Panel_Summary.Left + Panel_Summary.Summary_BG.Width
                        Else
                            frm.Left = Panel_Summary.Left - frm.Width
                        End If
                    Else
                        frm.Left = Panel_Summary.Left + Panel_Summary.Summary_BG.Width
                    End If
                End If
            Else
                ' This fallback tests against Panel_Cargo whenever neither Summary condition
                ' holds, also when Show_Cargo is off.
                If (frm.Top = PP.Y And Panel_Cargo.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Cargo.Top = PP.Y + PP.Height - Panel_Cargo.Height) _
                    AndAlso (frm.Left >= Panel_Cargo.Left And frm.Left <= Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width) Then
                    If frm.Left = PP.X Then
                        frm.Left = PP.X + Panel_Cargo.FRM_Commodities.Width
                    ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                        frm.Left = PP.X + PP.Width - Panel_Cargo.FRM_Commodities.Width - frm.Width
                    ElseIf frm.Left + frm.Width > PP.X + ((PP.Width - frm.Width) / 2) Then
                        If Panel_Cargo.Left - frm.Width < PP.X Then
                            frm.Left = Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width
                        Else
                            frm.Left = Panel_Cargo.Left - frm.Width
                        End If
                    Else
                        frm.Left = Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width
                    End If
                End If
            End If
            Ar_DBPanel(7, 3) = frm.Left : Ar_DBPanel(7, 4) = frm.Top
        End If

        ' The old Summary panel gets the same treatment. Its three-way layout does not check
        ' NewSummaryPanel, because it is only called with the old panel in use.
        If frm.Name = "Panel_Summary" Then
            If frm.Top < PP.Y Then
                frm.Top = PP.Y
            ElseIf frm.Top + frm.Height > PP.Y + PP.Height Then
                frm.Top = PP.Y + PP.Height - frm.Height
            ElseIf frm.Top > PP.Y + (PP.Height - frm.Height) / 2 Then
                frm.Top = PP.Y + PP.Height - frm.Height
            Else
                frm.Top = PP.Y
            End If
            If frm.Left < PP.X Then
                frm.Left = PP.X
            ElseIf frm.Left + frm.Width > PP.X + PP.Width Then
                frm.Left = PP.X + PP.Width - frm.Width
            End If

            ' The stfc flags here describe the thirds taken by Waypoints and Cargo.
            If Show_Waypoint And Show_Cargo Then
                Dim stfc_s As Boolean = True : Dim stfc_c As Boolean = True
                Dim cspfc As Boolean = Panel_Waypoints.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                If (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                If Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False

                If (frm.Left + frm.Width >= Panel_Waypoints.Left And frm.Left <= Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width) Then 'Close to Waypoints
                    If stfc_c Then
                        Panel_Waypoints.Left = PP.X + PP.Width - Panel_Waypoints.FRM_Bookmarks.Width
                        stfc_c = False : stfc_s = True
                        Dim c_s As Boolean = Panel_Waypoints.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                        If (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        If stfc_s Then
                            Panel_Waypoints.Left = PP.X + ((PP.Width - Panel_Waypoints.FRM_Bookmarks.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim c_s As Boolean = Panel_Waypoints.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                            If Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            Panel_Waypoints.Left = PP.X : stfc_c = True : stfc_s = True
                            If Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    Ar_DBPanel(7, 3) = Panel_Waypoints.Left : Ar_DBPanel(7, 4) = Panel_Waypoints.Top
                End If

                ' The flags left over from the Waypoints step decide which third is still free for
                ' Cargo.
                If (frm.Left + frm.Width >= Panel_Cargo.Left And frm.Left <= Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width) Then 'Close to Cargo
                    If stfc_c Then
                        Panel_Cargo.Left = PP.X + PP.Width - Panel_Cargo.FRM_Commodities.Width
                        stfc_c = False : stfc_s = True
                        Dim c_s As Boolean = Panel_Cargo.Left < PP.X + (PP.Width / 3) Or Panel_Cargo.Left < PP.X + (PP.Width / 3)
                        If (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                        If stfc_s Then
                            frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                        Else
                            frm.Left = PP.X
                        End If
                    Else

                        If stfc_s Then
                            Panel_Cargo.Left = PP.X + ((PP.Width - Panel_Cargo.FRM_Commodities.Width) / 2)
                            stfc_c = True : stfc_s = False
                            Dim c_s As Boolean = Panel_Cargo.Left < PP.X + (PP.Width / 3) Or Panel_Waypoints.Left < PP.X + (PP.Width / 3)
                            If Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If stfc_c Then
                                frm.Left = PP.X + PP.Width - frm.Width
                            Else
                                frm.Left = PP.X
                            End If
                        Else
                            Panel_Cargo.Left = PP.X : stfc_c = True : stfc_s = True
                            If Panel_Cargo.Left >= PP.X + ((PP.Width / 3) * 2) Or Panel_Waypoints.Left >= PP.X + ((PP.Width / 3) * 2) Then stfc_c = False
                            If (Panel_Cargo.Left >= PP.X + (PP.Width / 3) And Panel_Cargo.Left < PP.X + ((PP.Width / 3) * 2)) Or (Panel_Waypoints.Left >= PP.X + (PP.Width / 3) And Panel_Waypoints.Left < PP.X + ((PP.Width / 3) * 2)) Then stfc_s = False
                            If stfc_s Then
                                frm.Left = PP.X + ((PP.Width - frm.Width) / 2)
                            Else
                                frm.Left = PP.X + PP.Width - frm.Width
                            End If
                        End If

                    End If
                    Ar_DBPanel(3, 3) = Panel_Cargo.Left : Ar_DBPanel(3, 4) = Panel_Cargo.Top
                End If

            Else

                ' With only one of the other two visible, the panel is moved off that one, with
                ' Waypoints preferred and Cargo as the fallback.
                If Show_Waypoint Then
                    If (frm.Top = PP.Y And Panel_Waypoints.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Waypoints.Top = PP.Y + PP.Height - Panel_Waypoints.Height) _
                    AndAlso (frm.Left >= Panel_Waypoints.Left And frm.Left <= Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width) Then
                        If frm.Left = PP.X Then
                            frm.Left = PP.X + Panel_Waypoints.FRM_Bookmarks.Width
                        ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                            frm.Left = PP.X + PP.Width - Panel_Waypoints.FRM_Bookmarks.Width - frm.Width
                        ElseIf frm.Left + (frm.Width / 2) > PP.X + ((PP.Width - frm.Width) / 2) Then
                            If Panel_Waypoints.Left - frm.Width < PP.X Then
                                frm.Left = Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width
                            Else
                                frm.Left = Panel_Waypoints.Left - frm.Width
                            End If
                        Else
                            frm.Left = Panel_Waypoints.Left + Panel_Waypoints.FRM_Bookmarks.Width
                        End If
                    End If
                Else
                    If (frm.Top = PP.Y And Panel_Cargo.Top = PP.Y Or frm.Top = PP.Y + PP.Height - frm.Height And Panel_Cargo.Top = PP.Y + PP.Height - Panel_Cargo.Height) _
                    AndAlso (frm.Left >= Panel_Cargo.Left And frm.Left <= Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width) Then
                        If frm.Left = PP.X Then
                            frm.Left = PP.X + Panel_Cargo.FRM_Commodities.Width
                        ElseIf frm.Left = PP.X + PP.Width - frm.Width Then
                            frm.Left = PP.X + PP.Width - Panel_Cargo.FRM_Commodities.Width - frm.Width
                        ElseIf frm.Left + frm.Width > PP.X + ((PP.Width - frm.Width) / 2) Then
                            If Panel_Cargo.Left - frm.Width < PP.X Then
                                frm.Left = Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width
                            Else
                                frm.Left = Panel_Cargo.Left - frm.Width
                            End If
                        Else
                            frm.Left = Panel_Cargo.Left + Panel_Cargo.FRM_Commodities.Width
                        End If
                    End If
                End If

            End If
            ' Summary's own slot 15 is written last.
            Ar_DBPanel(15, 3) = frm.Left : Ar_DBPanel(15, 4) = frm.Top
        End If

        ' The newer summary panel is snapped left or right instead of top or bottom. Example:
        ' Width 1920 and a panel 300 wide give a threshold of 810, so a Left of 900 becomes 1620.
        ' Its top is only clamped.
        If frm.Name = "Panel_Sum2" Then
            If frm.Left < PP.X Then
                frm.Left = PP.X
            ElseIf frm.Left + frm.Width > PP.X + PP.Width Then
                frm.Left = PP.X + PP.Width - frm.Width
            ElseIf frm.Left > PP.X + (PP.Width - frm.Width) / 2 Then
                frm.Left = PP.X + PP.Width - frm.Width
            Else
                frm.Left = PP.X
            End If
            If frm.Top < PP.Y Then
                frm.Top = PP.Y
            ElseIf frm.Top + frm.Height > PP.Y + PP.Height Then
                frm.Top = PP.Y + PP.Height - frm.Height
            End If
            ' IsRight is derived only from whether the panel ended at the left edge, so any other
            ' Left counts as right.
            If frm.Left = PP.X Then
                Panel_Sum2.IsRight = False
            Else
                Panel_Sum2.IsRight = True
            End If

            Ar_DBPanel(15, 3) = frm.Left : Ar_DBPanel(15, 4) = frm.Top
        End If

        If frm.Name = "Panel_Minimap" Then
            ' Pinned to the right edge. Its top offset depends on its own height: a panel 600 high
            ' sits 100 pixels below PP.Y.
            frm.Left = PP.X + PP.Width - frm.Width : frm.Top = CInt(PP.Y + (frm.Height / 6))
            Ar_DBPanel(16, 3) = frm.Left : Ar_DBPanel(16, 4) = frm.Top
        End If

        If frm.Name = "Panel_EventReporter" Then
            ' Pinned to the left edge and centred vertically.
            frm.Left = PP.X : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(20, 3) = frm.Left : Ar_DBPanel(20, 4) = frm.Top
        End If

        If frm.Name = "Panel_Map" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(22, 3) = frm.Left : Ar_DBPanel(22, 4) = frm.Top
        End If

        If frm.Name = "Panel_Factions" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(23, 3) = frm.Left : Ar_DBPanel(23, 4) = frm.Top
        End If

        If frm.Name = "Panel_Shopping" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(24, 3) = frm.Left : Ar_DBPanel(24, 4) = frm.Top
        End If

        If frm.Name = "Panel_Missions" Then
            frm.Left = CInt(PP.X + (PP.Width / 2) - (frm.Width / 2)) : frm.Top = CInt(PP.Y + (PP.Height / 2) - (frm.Height / 2))
            Ar_DBPanel(25, 3) = frm.Left : Ar_DBPanel(25, 4) = frm.Top
        End If
    End Sub

    ''' <summary>
    ''' Checks whether the interface fits the selected monitor before placement. It sets the shared
    ''' abort flag when the user cannot or does not want to continue. Any exception falls back to
    ''' the primary screen.
    ''' </summary>
    Public Sub PreCheckZoomFactor()
        Dim ZoomFact As Double
        Dim PopMsg As Integer
        Try

            ' WorkSpace is set to the monitor's size before any checks are made.
            WorkSpace.Height = ScreenSize.Height : WorkSpace.Width = ScreenSize.Width

            If ClassicUI Then
                ' The ratio is rounded to two decimals before scaling. Example: 1920 / 1600 = 1.2
                ' gives 120, and below 50 the monitor is rejected.
                ZoomFact = Math.Round(ScreenSize.Width / Panel_Classic.Width, 2) * 100
            Else
                ZoomFact = Math.Round(ScreenSize.Width / Panel_MainUI.Width, 2) * 100
            End If

            If ZoomFact < 50 Then
                MsgBox("Your selected monitor resolution is too small to display the interface." & vbLf &
                       "Please select a different monitor at the Options panel.", , "ERROR")
                abort = True
                Exit Sub
            End If

            ' The question is asked only until the user has answered it once with Cancel or by
            ' keeping the monitor.
            If Not ResizeIgnore Then
                ' Width is compared with 1920 pixels scaled by panel slot 1's zoom, and height
                ' with 1080 scaled by slot 5's zoom. Example: a zoom of 120 needs a width of 2304,
                ' so a 1920-wide monitor triggers the question.
                If ScreenSize.Width < 1920 * Ar_DBPanel(1, 5) / 100 Or ScreenSize.Height < 1080 * Ar_DBPanel(5, 5) / 100 Then
                    PopMsg = MsgBox("Your selected monitor resolution is smaller than the size of the Main User Interface." & vbLf &
                           "Do you want to let VELRELIN resize all panels, so they all fit into screen?", MsgBoxStyle.YesNoCancel, "WARNING")

                    ' After Yes the method carries on, so no abort is set and placement continues
                    ' with the new values.
                    If PopMsg = MsgBoxResult.Yes Then Panel_Resize()

                    If PopMsg = MsgBoxResult.Cancel Then
                        ResizeIgnore = True
                        abort = True
                        Exit Sub
                    End If

                    If PopMsg = MsgBoxResult.No Then
                        PopMsg = 0
                        PopMsg = MsgBox("Do you want to keep the selected monitor to display VELRELIN?", MsgBoxStyle.YesNo, "REQUEST")
                        ' Declining the monitor switches to monitor 0 and places the panels again.
                        If PopMsg = MsgBoxResult.No Then
                            MonitorID = 0
                            SetPanelBounds(MonitorID, False)
                            Exit Sub
                        Else
                            ResizeIgnore = True
                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            ' Any failure above ends here, and the primary screen's bounds replace ScreenSize.
            MsgBox("Error detected! Panels are placed onto your primary screen.", , "ERROR")
            ScreenSize = PrimaryScreen.Bounds
            MultiMonitor = False
            MonitorID = 0
        End Try
    End Sub
    ''' <summary>
    ''' Rescales every snapshotted panel to fit ScreenSize. It resets their positions to the
    ''' defaults, offset from the monitor's origin, and writes zoom and font percentages, then saves
    ''' the table. Opacity (column 6) is left as it was.
    ''' </summary>
    Public Sub Panel_Resize()
        Dim z As Integer
        For j = 1 To AzPanel
            ' Slots that PanelPos never filled have no form reference and are skipped.
            If Not IsNothing(Ar_CtrlData(j, 7, 0, 0)) Then
                z = GetScaleValue(Ar_CtrlData(j, 7, 0, 0), ScreenSize, j)
                ' The scale from GetScaleValue is held to the range 50–150 percent.
                If z < 50 Then z = 50
                If z > 150 Then z = 150

                ' Default positions are offsets relative to the monitor, so the layout follows the
                ' chosen screen.
                Dim llft As Integer = ScreenSize.X + Ar_DBPanelDefault(j, 3)
                Dim lTop As Integer = ScreenSize.Y + Ar_DBPanelDefault(j, 4)
                Ar_DBPanel(j, 3) = llft
                Ar_DBPanel(j, 4) = lTop
                Ar_DBPanel(j, 5) = z
                ' The font percentage is the zoom rounded down to a multiple of 5. Example: 87 →
                ' Fix(17.4) = 17 → 85.
                Ar_DBPanel(j, 7) = Fix(z / 5) * 5
            End If
        Next j
        DB_Panels_ModEntry()
    End Sub
    ''' <summary>
    ''' Builds Ar_Monitors from Screen.AllScreens, sorted by width with the widest first. The ID
    ''' column keeps each screen's original AllScreens index, so callers can map a row back to its
    ''' screen.
    ''' </summary>
    Public Sub GetMonitorArray()
        AzMonitors = AllScreens.Length

        Dim array_sorted As DataTable
        Dim array_unsorted As New DataTable
        Dim numItems As Integer = 0

        array_unsorted.Columns.Add("ID", GetType(Integer))
        array_unsorted.Columns.Add("Width", GetType(Integer))
        array_unsorted.Columns.Add("Height", GetType(Integer))
        array_unsorted.Columns.Add("X", GetType(Integer))
        array_unsorted.Columns.Add("Y", GetType(Integer))

        ' One row per screen, in the order AllScreens reports them.
        For i = 0 To AzMonitors - 1
            array_unsorted.Rows.Add(i, AllScreens(i).Bounds.Width, AllScreens(i).Bounds.Height, AllScreens(i).Bounds.X, AllScreens(i).Bounds.Y)
        Next i

        '' Sorte array_unsorted nach array_sorted
        Dim view As DataView = array_unsorted.DefaultView
        ' Sorting goes through a DataView, and ToTable materialises the sorted order.
        view.Sort = "Width DESC"
        ' ReDim without Preserve discards any earlier monitor list. Column 0 of each row is not
        ' written here.
        ReDim Ar_Monitors(AzMonitors - 1, 5)
        array_sorted = view.ToTable()

        '' Monitor Array in Monitor_Array kopieren
        For Each dr As DataRow In array_sorted.Rows
            ' Rows are copied in sorted order, so row 0 is always the widest monitor.
            Ar_Monitors(numItems, 1) = CInt(dr(0).ToString)
            Ar_Monitors(numItems, 2) = CInt(dr(1).ToString)
            Ar_Monitors(numItems, 3) = CInt(dr(2).ToString)
            Ar_Monitors(numItems, 4) = CInt(dr(3).ToString)
            Ar_Monitors(numItems, 5) = CInt(dr(4).ToString)
            numItems = numItems + 1
        Next

    End Sub

#End Region
End Module
