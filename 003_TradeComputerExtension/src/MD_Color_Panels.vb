''' <summary>
''' Applies the current theme colors to a fixed set of forms. SetColor uses the ClassicUI and
''' NewSummaryPanel flags to choose which layout forms to include, then passes each form to
''' ChangeColor. ChangeColor recolors that form's direct scroll bars, labels, text boxes and one
''' named picture box. Group boxes and panels get the theme fore color, and their children are
''' handed to UpdateSub, which applies the same rules with fewer exceptions. UpdateSub does not
''' descend further, so controls nested two containers deep keep their colors.
''' </summary>
Module md_Color_Panels

#Region "Sub Color Panels"

    ''' <summary>
    ''' Only one of the two main layouts and one of the two summary layouts is recolored, whichever
    ''' the flags select.
    ''' </summary>
    Sub SetColor()
        If ClassicUI = True Then
            ChangeColor(Panel_Classic)
        Else
            ChangeColor(Panel_MainUI)
        End If
        ChangeColor(Panel_Cartography)
        ChangeColor(Panel_Database)
        ChangeColor(Panel_Options)
        ChangeColor(Panel_Commodities)
        ChangeColor(Panel_Route_Finder)
        ChangeColor(Panel_Route_Planner)
        If NewSummaryPanel = True Then
            ChangeColor(Panel_Sum2)
            ChangeColor(Panel_SummaryInfo)
        Else
            ChangeColor(Panel_Summary)
        End If
        ChangeColor(Panel_Cargo)
        ChangeColor(Panel_Personal)
        ChangeColor(Panel_Trade_Overview)
        ChangeColor(Panel_Navigation)
        ChangeColor(Panel_Waypoints)
        ChangeColor(Panel_EventReporter)
        ChangeColor(Panel_Minimap)
        ChangeColor(Panel_Camera)
        ChangeColor(Panel_Camera_Control)
        ChangeColor(Panel_Notes)
        ChangeColor(Panel_Map)
        ChangeColor(Panel_Factions)
        ChangeColor(Panel_Missions)
        ChangeColor(Panel_Shopping)
        ChangeColor(Panel_Cont)
    End Sub


    ''' <summary>
    ''' Each check reads the control's current colors, so running this again after the theme colors
    ''' change maps controls in the old theme colors onto the new ones.
    ''' </summary>
    Public Sub ChangeColor(ByVal panel As Form)
        For Each Obj As Control In panel.Controls
            If TypeOf Obj Is ScrollBar Then
                Obj.BackColor = VELRELIN_Color_Dark
            End If
            If TypeOf Obj Is Label Then
                ' Black and white text is left alone, so only themed text follows the theme.
                If Obj.ForeColor <> Color.Black And Obj.ForeColor <> Color.White Then
                    Obj.ForeColor = VELRELIN_Color
                End If

                ' Transparent labels are skipped so they keep showing their parent behind them.
                If Obj.BackColor <> Color.Transparent Then
                    ' Labels in the old dark shade, or in any other color not excluded here,
                    ' become the new dark shade. Black backgrounds, black text, red, the clock
                    ' label and the form's transparency key are kept as they are.
                    If Obj.BackColor <> Color.Black And Obj.ForeColor <> Color.Black And Obj.BackColor <> VELRELIN_Color_old And Obj.BackColor <> Color.Red And Obj.Name <> "TXT_Clock" And panel.TransparencyKey <> Obj.BackColor Then
                        Obj.BackColor = VELRELIN_Color_Dark
                    End If
                    ' This runs after the previous step, so a label just made dark is skipped
                    ' here. Example: a label with black text on the old theme color skips the
                    ' first step and ends up in the new theme color.
                    If Obj.BackColor <> Color.Black And Obj.BackColor <> VELRELIN_Color_dark_old And Obj.BackColor <> VELRELIN_Color_Dark And Obj.BackColor <> Color.Red And Obj.Name <> "TXT_Clock" And panel.TransparencyKey <> Obj.BackColor Then
                        Obj.BackColor = VELRELIN_Color
                    End If
                End If
            End If
            If TypeOf Obj Is TextBox Then
                ' Black text boxes keep their background, and all others get the dark shade.
                If Obj.BackColor <> Color.Black Then
                    Obj.BackColor = VELRELIN_Color_Dark
                End If
                If Obj.ForeColor <> Color.White Then
                    Obj.ForeColor = VELRELIN_Color
                End If
            End If

            If TypeOf Obj Is PictureBox Then
                ' Only the fuel picture box is tinted, and other pictures keep their colors.
                If Obj.Name = "PIC_Fuel" Then Obj.BackColor = VELRELIN_Color
            End If
            If TypeOf Obj Is GroupBox Or TypeOf Obj Is Panel Then
                Obj.ForeColor = VELRELIN_Color
                If Obj.HasChildren = True Then
                    UpdateSub(Obj.Controls)
                End If
            End If
        Next
        ' Forces a repaint so the new colors show at once.
        panel.Refresh()
    End Sub

    Private Sub UpdateSub(ByVal controls As Control.ControlCollection)
        If controls IsNot Nothing Then
            For Each ctrl As Control In controls
                If TypeOf ctrl Is ScrollBar Then
                    ctrl.BackColor = VELRELIN_Color_Dark
                End If
                If TypeOf ctrl Is Label Then
                    If Not ctrl.ForeColor = Color.Black And Not ctrl.ForeColor = Color.White Then
                        ctrl.ForeColor = VELRELIN_Color
                    End If
                    ' Unlike ChangeColor, this has no transparent, red, clock or transparency-key
                    ' exceptions, so such labels inside containers are recolored.
                    If Not ctrl.BackColor = Color.Black And Not ctrl.ForeColor = Color.Black And Not ctrl.BackColor = VELRELIN_Color_old Then
                        ctrl.BackColor = VELRELIN_Color_Dark
                    End If
                    If Not ctrl.BackColor = Color.Black And Not ctrl.BackColor = VELRELIN_Color_dark_old And Not ctrl.BackColor = VELRELIN_Color_Dark Then
                        ctrl.BackColor = VELRELIN_Color
                    End If
                End If
                If TypeOf ctrl Is TextBox Then
                    If ctrl.BackColor <> Color.Black Then
                        ctrl.BackColor = VELRELIN_Color_Dark
                    End If
                    If ctrl.ForeColor <> Color.White Then
                        ctrl.ForeColor = VELRELIN_Color
                    End If
                End If
            Next
        End If
    End Sub
#End Region

End Module
