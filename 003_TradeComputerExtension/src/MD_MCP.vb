' Decides whether the minimap panel should be showing, and hides the main UI while the player is
' in the SRV turret, then brings it back afterwards. It reads shared state (Current, ShipState,
' panel visibility, Main_Hide and Auto_Main_hide) and changes it in place. Each show or hide step
' first checks the panel's current visibility, so repeated calls only act when that state has to
' change.
Imports System.Math
Imports System.Windows.Forms
Imports System
Imports System.Drawing.Imaging
Imports System.Management
Imports System.Security.Cryptography
Imports System.Drawing
Imports Newtonsoft.Json.Linq
Imports System.Drawing.Drawing2D
Imports System.Xml.Serialization
Imports System.Data.SQLite

Module MD_MCP
#Region "Variables"
    ''' <summary>
    ''' Raised to True only around the turret hide and restore blocks in Minimap_Control, and set
    ''' back to False before either block ends.
    ''' </summary>
    Public FadeUI As Boolean
#End Region

    Sub Minimap_Control()
        ' Nothing is done until startup has completed and the minimap option is on.
        If Not VELRELIN_Start_Completed Or Not Show_Minimap Then Exit Sub
        ' The minimap may appear only when the position is planetary, the ship is not docked, a
        ' ship state is known, startup is not running and the main UI is not hidden; in every
        ' other case the else branch hides it.
        If Current.Planetary And Not ShipState.Docked And Not IsNothing(Current.ShipState) And Not VELRELIN_start And Not Main_Hide Then
            If Show_Minimap And Not MiniMapHidden Then
                If ClassicUI Then
                    If Panel_Classic.Visible AndAlso Not Panel_Minimap.Visible Then
                        Panel_Minimap.Show()
                        ED_Activate()
                    End If
                Else
                    If Panel_MainUI.Visible AndAlso Not Panel_Minimap.Visible Then
                        Icon_Highlight(CL_Minimap)
                        Panel_Minimap.Show()
                        ED_Activate()
                    End If
                End If
            End If
        Else
            If Not Main_Hide And Not MiniMapHidden Then
                If PanelState.Minimap_Loaded AndAlso Panel_Minimap.Visible Then
                    Panel_Minimap.Hide()
                    ' On entering the CL_SuperCruise state, the location name, position mode and
                    ' planetary flag are cleared, so the next call takes the hide branch again.
                    If Current.ShipState = CL_SuperCruise Then
                        Current.Locationname = ""
                        POS_Loc_Mode = False
                        Current.Planetary = False
                    End If
                    ShipStatus_Start()
                    If Panel_MainUI.Visible Then Panel_MainUI.Icon_Update()
                End If
                If PanelState.Map_Loaded AndAlso Panel_Map.Visible Then Panel_Map.Hide()
            End If
        End If
        ' The controller stops when the ship is docked or in the CL_FSDJump state, whichever of
        ' the branches above ran.
        If ShipState.Docked Or Current.ShipState = CL_FSDJump Then MiniMap_Controller.Stop()
        If ShipState.PlayerInSRV Then
            ' Hiding happens only while FadeUI is down, and only if the user has not hidden the
            ' main UI themselves. Auto_Main_hide records that this code did the hiding.
            If ShipState.SRV_InTurret And Not FadeUI Then
                FadeUI = True
                If Not Auto_Main_hide And Not Main_Hide Then
                    If ClassicUI Then
                        If Not VELRELIN_start And Panel_Classic.Visible Then
                            Hide_MainUI()
                            Auto_Main_hide = True
                        End If
                    Else
                        If Not VELRELIN_start And Panel_MainUI.Visible Then
                            Hide_MainUI()
                            Auto_Main_hide = True
                        End If
                    End If
                End If
                FadeUI = False
            Else
                FadeUI = True
                ' The UI is restored only when it was hidden automatically, and only once its
                ' opacity has reached 0.
                If Auto_Main_hide And Main_Hide Then
                    If ClassicUI Then
                        If Panel_Classic.Opacity = 0 Then Show_MainUI()
                    Else
                        If Panel_MainUI.Opacity = 0 Then Show_MainUI()
                    End If
                    ' Restarts the minimap tracker if its events have been switched off.
                    If Not Panel_Minimap.Tracker_Minimap.EnableRaisingEvents Then Panel_Minimap.MinimapTracker_Start()
                End If
                FadeUI = False
            End If
        End If
    End Sub

End Module
