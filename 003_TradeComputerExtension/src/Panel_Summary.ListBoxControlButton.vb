' Handles the summary form's LB_Summary list box and control button. The list box serves two
' pickers, told apart by its position: under the star-class value it sets the current system's
' star type in Ar_DBStars column 8, otherwise it stores its index in column 6. Each path saves the
' star record, refreshes the visible navigation views and the summary, then hides the list.
Partial Public Class Panel_Summary
    Inherits System.Windows.Forms.Form

#Region "Form Controls"
    Private Sub LB_Summary_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LB_Summary.SelectedIndexChanged
        If Saving = False Then
            Play_Click()
            ' It acts as the class picker only when its Top equals the bottom edge of
            ' Value_StarClass: block Top plus label Top plus label Height.
            If LB_Summary.Top = (StarSystemBlock_Panel.Top + Value_StarClass.Top + Value_StarClass.Height) Then
                If LB_Summary.Text = CL_Unknown Then
                    Ar_DBStars(Current.StarID, 8) = 0
                Else
                    ' Matches the text against column 4 and stores column 1. With no match, column
                    ' 8 keeps its old value.
                    For i = 1 To AzStarTypes
                        If Ar_DBStarTypes(i, 4) = LB_Summary.Text Then
                            Ar_DBStars(Current.StarID, 8) = Ar_DBStarTypes(i, 1)

                            Exit For
                        End If
                    Next
                End If
                AddData_StarData(Current.StarID)
                DB_StarSystems_ModEntry()
                ' The cached row whose column 0 is this star gets the type in column 3 and that
                ' type's column 3 value in column 4. 0 means unknown in both.
                If Not IsNothing(Panel_Navigation.Nav_StarSystemTable) Then
                    For i As Integer = 0 To (Panel_Navigation.Nav_StarSystemTable.Rows.Count - 1) Step 1
                        If Panel_Navigation.Nav_StarSystemTable.Rows(i).Item(0) = Current.StarID Then
                            Panel_Navigation.Nav_StarSystemTable.Rows(i).Item(3) = Ar_DBStars(Current.StarID, 8)
                            If Ar_DBStars(Current.StarID, 8) = 0 Then
                                Panel_Navigation.Nav_StarSystemTable.Rows(i).Item(4) = 0
                            Else
                                Panel_Navigation.Nav_StarSystemTable.Rows(i).Item(4) = Ar_DBStarTypes(Ar_DBStars(Current.StarID, 8), 3)
                            End If

                            Exit For
                        End If
                    Next
                    ' The flag is set even when the panel is hidden. Re-filtering happens now only
                    ' for the active, visible view.
                    Panel_Navigation.StarSystemFilterchanged = True
                    If Panel_Navigation.Visible Then
                        If Nav_StarSystems = True Then
                            Panel_Navigation.Filter_StarSystems()
                            Panel_Navigation.Show_StarSystems()
                            Panel_Navigation.Show_SS_Details(Current.StarID)
                        End If

                        If Nav_Region = True Then
                            Panel_Navigation.Filter_Region()
                            Panel_Navigation.Show_Region()
                            If Panel_Navigation.FRM_RGD_Location.Visible = False Then
                                Panel_Navigation.Show_SS_Details(Current.StarID)
                            End If
                        End If
                    End If
                End If
                UpdateSummaryData()
                If Waypoints.Count > 1 Then
                    Panel_Waypoints.Show_Waypoints()
                End If
            Else
                ' Stores the zero-based list position, not a looked-up ID.
                Ar_DBStars(Current.StarID, 6) = LB_Summary.SelectedIndex
                AddData_StarData(Current.StarID)
                DB_StarSystems_ModEntry()
                Panel_Navigation.StarSystemFilterchanged = True
                If Panel_Navigation.Visible Then
                    If Nav_StarSystems = True Then
                        Panel_Navigation.Filter_StarSystems()
                        Panel_Navigation.Show_StarSystems()
                        Panel_Navigation.Show_SS_Details(Current.StarID)
                    End If

                    If Nav_Region = True Then
                        Panel_Navigation.Filter_Region()
                        Panel_Navigation.Show_Region()
                        If Panel_Navigation.FRM_RGD_Location.Visible = False Then
                            Panel_Navigation.Show_SS_Details(Current.StarID)
                        End If
                    End If
                End If
                UpdateSummaryData()
            End If

            LB_Summary.Visible = False
            ChkEliteProcess()
            ED_Activate()
        End If
    End Sub

    Private Sub BTN_Control_Click(sender As Object, e As EventArgs) Handles BTN_Control.Click
        If Not Panel_Cont.Visible Then
            Play_Click()
            ' Panel_Cont receives this form, number 15 and Panel_Info's text through shared
            ' variables set before Show.
            CTRPanel = Me
            CTRPN = 15 'Number for this Panel
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If
    End Sub
#End Region

End Class
