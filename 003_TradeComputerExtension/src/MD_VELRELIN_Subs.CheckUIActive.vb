' Restores the main window's layout when button removal is switched on and the active window is
' none of the app's listed panels. Panel_Classic or Panel_MainUI gets the same steps, chosen by
' ClassicUI: optionally update the clock, reset the main buttons, then grow the three blender
' controls together back to a target height. The growth runs one pixel per step with DoEvents and
' a 5 ms sleep, so it runs on, and holds, the calling UI thread. ManualOverride is cleared only
' when this full path runs, not on any early exit.
Imports System.Threading
Imports System.Net.Sockets
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Math
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Security.Cryptography

Partial Module MD_VELRELIN_Subs

    '----------------------------------------------------------------------------------------
    'This module contains all the subs that Trade Computer Extension will use during execution
    '----------------------------------------------------------------------------------------

    Public Sub CheckUIActive()
        'Check if we need to reset the main buttons...
        If UIButtonsRemoval = True Then
            'Check if the screens are being locked back into position.
            If ClassicUI = True Then
                ' A height above 1 means the blenders are not collapsed, so there is nothing to
                ' animate; this also stops a second run while an earlier animation is still
                ' growing them.
                If Panel_Classic.Blender1.Height > 1 Then Exit Sub
                If GetActiveWindow = Panel_Classic.Handle Then Exit Sub
            Else
                If Panel_MainUI.Blender1.Height > 1 Then Exit Sub
                If GetActiveWindow = Panel_MainUI.Handle Then Exit Sub
            End If
            ' Any listed panel being the active window counts as the app still in use, so the
            ' layout is left alone.
            If GetActiveWindow = Panel_Camera.Handle Then Exit Sub
            If GetActiveWindow = Panel_Camera_Control.Handle Then Exit Sub
            If GetActiveWindow = Panel_Cargo.Handle Then Exit Sub
            If GetActiveWindow = Panel_Cartography.Handle Then Exit Sub
            If GetActiveWindow = Panel_Commodities.Handle Then Exit Sub
            If GetActiveWindow = Panel_Cont.Handle Then Exit Sub
            If GetActiveWindow = Panel_Database.Handle Then Exit Sub
            If GetActiveWindow = Panel_Factions.Handle Then Exit Sub
            If GetActiveWindow = Panel_Map.Handle Then Exit Sub
            If GetActiveWindow = Panel_Minimap.Handle Then Exit Sub
            If GetActiveWindow = Panel_Missions.Handle Then Exit Sub
            If GetActiveWindow = Panel_Shopping.Handle Then Exit Sub
            If GetActiveWindow = Panel_Navigation.Handle Then Exit Sub
            If GetActiveWindow = Panel_Notes.Handle Then Exit Sub
            If GetActiveWindow = Panel_Options.Handle Then Exit Sub
            If GetActiveWindow = Panel_Personal.Handle Then Exit Sub
            If GetActiveWindow = Panel_Route_Finder.Handle Then Exit Sub
            If GetActiveWindow = Panel_Route_Planner.Handle Then Exit Sub
            ' Only the summary panel in use is checked, picked by NewSummaryPanel.
            If NewSummaryPanel = True Then
                If GetActiveWindow = Panel_Summary.Handle Then Exit Sub
            Else
                If GetActiveWindow = Panel_Sum2.Handle Then Exit Sub
            End If
            If GetActiveWindow = Panel_SummaryInfo.Handle Then Exit Sub
            If GetActiveWindow = Panel_Trade_Overview.Handle Then Exit Sub
            If GetActiveWindow = Panel_Waypoints.Handle Then Exit Sub

            'If we consider a UI is active check what was enabled vs what is being hidden.
            If ClassicUI = True Then
                ' The clock labels are only touched when the clock option is on; their visibility
                ' then follows ClockVisible.
                If Show_Clock = True Then
                    Panel_Classic.TXT_Time.Visible = ClockVisible
                    Panel_Classic.TXT_Date.Visible = ClockVisible
                End If
                ' The buttons are reset before the blenders are brought forward, so the blenders
                ' end up stacked above them.
                Panel_Classic.Reset_Main_Buttons()
                'Bring the blenders to the front
                Panel_Classic.Blender1.BringToFront()
                Panel_Classic.Blender2.BringToFront()
                Panel_Classic.Blender3.BringToFront()
                ' The route label is raised above the blenders only while route finding, guidance
                ' or Panel_Cont is showing.
                If RouteFinderManager.Enabled = True Or RouteFinderManager.Guidance = True Or Panel_Cont.Visible = True Then Panel_Classic.TXT_Route.BringToFront()
                Application.DoEvents()
                ' The target height depends on whether Ar_DBPanel(1, 4) lies below the vertical
                ' middle of ScreenSize (Y plus half of Height). For example, with Y = 0 and Height
                ' = 1080, any value above 540 takes this branch.
                If Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                    ' Because the early exit leaves a start height of at most 1, growing to a
                    ' target of 300 takes about 300 steps, or at least 1.5 seconds of sleeping. If
                    ' the target is below the start height, the loop does not run.
                    For Runs = Panel_Classic.Blender1.Height To Panel_Classic.TXT_Standby.Top - Panel_Classic.Blender1.Top
                        Panel_Classic.Blender1.Height = Runs
                        Panel_Classic.Blender2.Height = Runs
                        Panel_Classic.Blender3.Height = Runs
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(5)
                    Next
                Else
                    ' In this branch the blenders stop at the top edge of BTN_Quit.
                    For Runs = Panel_Classic.Blender1.Height To Panel_Classic.BTN_Quit.Top
                        Panel_Classic.Blender1.Height = Runs
                        Panel_Classic.Blender2.Height = Runs
                        Panel_Classic.Blender3.Height = Runs
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(5)
                    Next
                End If
            Else
                If Show_Clock = True Then
                    Panel_MainUI.TXT_Time.Visible = ClockVisible
                    Panel_MainUI.TXT_Date.Visible = ClockVisible
                End If
                Panel_MainUI.Reset_Main_Buttons()

                'Bring the blenders to the front
                Panel_MainUI.Blender1.BringToFront()
                Panel_MainUI.Blender2.BringToFront()
                Panel_MainUI.Blender3.BringToFront()
                ' In the new layout, BTN_Locked is raised instead of a route label, under the same
                ' route and Panel_Cont conditions.
                If RouteFinderManager.Enabled = True Or RouteFinderManager.Guidance = True Or Panel_Cont.Visible = True Then Panel_MainUI.BTN_Locked.BringToFront()
                Application.DoEvents()
                If Ar_DBPanel(1, 4) > ScreenSize.Y + ScreenSize.Height / 2 Then
                    ' The end value is the bottom of DISP_POS_State plus 2 pixels, measured from
                    ' the blender's top.
                    For Runs = Panel_MainUI.Blender1.Height To Panel_MainUI.DISP_POS_State.Top + Panel_MainUI.DISP_POS_State.Height + 2 - Panel_MainUI.Blender1.Top
                        Panel_MainUI.Blender1.Height = Runs
                        Panel_MainUI.Blender2.Height = Runs
                        Panel_MainUI.Blender3.Height = Runs
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(5)
                    Next
                Else
                    ' In this branch the blenders grow to the full height of
                    ' Panel_PositionDisplay.
                    For Runs = Panel_MainUI.Blender1.Height To Panel_MainUI.Panel_PositionDisplay.Height
                        Panel_MainUI.Blender1.Height = Runs
                        Panel_MainUI.Blender2.Height = Runs
                        Panel_MainUI.Blender3.Height = Runs
                        Application.DoEvents()
                        System.Threading.Thread.Sleep(5)
                    Next
                End If
            End If
                ' This is reached only after the animation has finished, so ManualOverride stays
                ' set while the layout is being restored.
                ManualOverride = False
        End If
    End Sub

End Module
