' Handles the market editing panel of the database form: two tab buttons that switch between
' market data and notes, a two-column picker of station types built from the type table, and click
' handlers for the market fields. The field click handlers first check that a new or modify entry
' is in progress and no delete is. They then close any open text box, list box or type picker
' through FRM_TradeMarket_Abort, hand the field to TB_SetPosition or LB_SetPosition, and set
' ManualEdit. Choosing a type in the picker writes it to Value_MarketType, sets HasPlanet and the
' planet cover from the type table, fills radius and coordinates, and then calls
' FRM_TradeMarket_CheckSave. The service icons toggle their Has flags and swap between the service
' picture and the close picture.
Imports System
Imports System.IO
Imports Newtonsoft.Json
Imports System.Diagnostics.Eventing.Reader

Partial Public Class Panel_Database
    Inherits System.Windows.Forms.Form


#Region "FRM-Markets code"

    ''' <summary>
    ''' Clicking the bare markets frame cancels whatever field input is open, through the same
    ''' FRM_TradeMarket_Abort the field handlers use.
    ''' </summary>
    Private Sub FRM_Markets_Click(sender As Object, e As EventArgs) Handles FRM_Markets.Click

        FRM_TradeMarket_Abort()

    End Sub

    Private Sub BTN_MarketData_Click(sender As Object, e As EventArgs) Handles BTN_MarketData.Click

        Play_Click()

        ' Showing the data view only hides FRM_Notes; the two tab buttons then swap colours so the
        ' active one is drawn in VELRELIN_Color with black text.
        FRM_Notes.Visible = False

        BTN_MarketData.BackColor = VELRELIN_Color
        BTN_MarketData.ForeColor = Color.Black
        BTN_MarketNotes.BackColor = Color.Black
        BTN_MarketNotes.ForeColor = Color.White
        Me.Refresh()

    End Sub

    Private Sub BTN_MarketNotes_Click(sender As Object, e As EventArgs) Handles BTN_MarketNotes.Click

        ' Unlike the field handlers, this guard also lets notes open in delete mode: it exits only
        ' when none of the three entry modes is set.
        If Selected_NewEntry = False And Selected_ModifyEntry = False And Selected_DeleteEntry = False Then Exit Sub

        Play_Click()

        ' BringToFront comes before Visible so the notes panel is drawn over the data fields and
        ' not behind them.
        FRM_Notes.BringToFront()
        FRM_Notes.Visible = True

        BTN_MarketData.BackColor = Color.Black
        BTN_MarketData.ForeColor = Color.White
        BTN_MarketNotes.BackColor = VELRELIN_Color
        BTN_MarketNotes.ForeColor = Color.Black

    End Sub


#End Region

#Region "FRM_MarketTypes Code"

    ''' <summary>
    ''' Opens the station-type picker. When MarketTypesCreated is already True, the existing layout
    ''' is just shown. Otherwise the IMGn picture boxes and BTNn buttons are positioned and filled,
    ''' one pair per Ar_DBType row, in alphabetical order of the type names.
    ''' </summary>
    Public Sub FRM_MarketTypes_Show()

        Play_Click()

        If MarketTypesCreated = True Then

            FRM_MarketTypes.BringToFront()
            FRM_MarketTypes.Visible = True
            Exit Sub

        End If

        ' Type names come from column 2 of Ar_DBType, whose rows run from 1 to AzType, while the
        ' sorted copy is 0-based, so row a lands at index a-1. Sorting this copy decides which
        ' button shows which type, so button numbers follow name order, not table order.
        Dim Ar_BT_Sorted(AzType - 1) As String
        Dim IMG As String
        Dim BTN As String
        Dim LeftMargin As Integer

        For a As Integer = 1 To AzType
            Ar_BT_Sorted(a - 1) = Ar_DBType(a, 2)
        Next

        Array.Sort(Ar_BT_Sorted)

        IMG = "IMG"
        BTN = "BTN"

        ' Needs controls IMG1..IMGn and BTN1..BTNn for n = AzType. Controls.Find searches nested
        ' containers because of the True argument, and Pic(0) and BT_Button(0) raise an index
        ' error if a name is not found. The click and hover handlers below are wired for BTN1 to
        ' BTN23.
        For a As Integer = 1 To AzType

            Dim Pic() As Control = Me.Controls.Find(IMG & CStr(a), True)
            Dim PicArea As PictureBox = DirectCast(Pic(0), PictureBox)

            Dim BT_Button() As Control = Me.Controls.Find(BTN & CStr(a), True)

            ' Two pairs per row: a / 2 is a Double in VB, so a = 3 gives 1.5, which rounds up to
            ' row 2, and a = 4 also gives row 2.
            Dim Row As Integer = Math.Ceiling(a / 2)

            ' Odd numbers go to the left column with LeftMargin 0, and even numbers go to the
            ' right column with LeftMargin 1.
            If IsEven(a) Then
                LeftMargin = 1
            Else
                LeftMargin = 0
            End If

            ' Each row below the first adds one picture height, a 4 px gap, one button height and
            ' a 20 px gap, starting 2 px down. For a = 3 (row 2), Top = 2 + picture height + 4 +
            ' button height + 20. Left is 2 for odd a and 2 + picture width + 3 for even a.
            Pic(0).Top = 2 + Pic(0).Height * (Row - 1) + 4 * (Row - 1) + BT_Button(0).Height * (Row - 1) + 20 * (Row - 1)
            Pic(0).Left = 2 + Pic(0).Width * LeftMargin + 3 * LeftMargin
            ' The button sits 4 px under its picture and shares its left edge.
            BT_Button(0).Top = Pic(0).Top + Pic(0).Height + 4
            BT_Button(0).Left = Pic(0).Left


            ' Finds the table row whose name matches this sorted entry, to get its image name from
            ' column 1. With duplicate names the first matching row wins, so both buttons show the
            ' same picture. If nothing matches, the picture box keeps its previous image.
            For b As Integer = 1 To AzType

                If Ar_BT_Sorted(a - 1) = Ar_DBType(b, 2) Then

                    ' A missing jpg clears the picture, so Image.FromFile is never called for a
                    ' file that does not exist.
                    If Not File.Exists(AppPath + "\GFX\Stations\" & Ar_DBType(b, 1) & ".jpg") Then
                        PicArea.Image = Nothing
                        Exit For
                    End If

                    ' The path is built with backslashes and then converted to the platform's
                    ' directory separator. The loaded bitmap is copied into a new Bitmap before it
                    ' is assigned.
                    Dim bmp As Bitmap = CType(Image.FromFile((AppPath + "\GFX\Stations\" & Ar_DBType(b, 1) & ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar)), Bitmap)
                    PicArea.Image = New Bitmap(bmp)

                    Exit For

                End If

            Next

            ' The button text is the type name itself; BTN1_Click later matches this text against
            ' column 2 of Ar_DBType.
            BT_Button(0).Text = Ar_BT_Sorted(a - 1)

        Next

        FRM_MarketTypes.BringToFront()
        FRM_MarketTypes.Visible = True
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Shared click handler for all type buttons. The clicked button's text becomes the market
    ''' type, and the matching Ar_DBType row decides whether the planetary fields are usable and
    ''' which station picture is shown.
    ''' </summary>
    Private Sub BTN1_Click(sender As Object, e As EventArgs) Handles BTN1.Click,
                                                                      BTN2.Click, BTN3.Click, BTN4.Click, BTN5.Click, BTN6.Click, BTN7.Click,
                                                                      BTN8.Click, BTN9.Click, BTN10.Click, BTN11.Click, BTN12.Click, BTN13.Click,
                                                                      BTN14.Click, BTN15.Click, BTN16.Click, BTN17.Click, BTN18.Click, BTN19.Click,
                                                                      BTN20.Click, BTN21.Click, BTN22.Click, BTN23.Click

        Dim bt As Control = sender
        Play_Click()

        FRM_MarketTypes.Visible = False

        Value_MarketType.BackColor = VELRELIN_Color_Dark
        Value_MarketType.ForeColor = Color.White
        Value_MarketType.Text = bt.Text

        For a As Integer = 1 To AzType

            If Ar_DBType(a, 2) = Value_MarketType.Text Then

                ' Only the exact text PLANETARY in column 4 enables the planet data, by setting
                ' HasPlanet and hiding Market_PlanetCover. Any other value puts the cover in front
                ' of those fields.
                If Ar_DBType(a, 4) = "PLANETARY" Then

                    HasPlanet = True
                    Market_PlanetCover.Visible = False

                Else

                    HasPlanet = False
                    Market_PlanetCover.BringToFront()
                    Market_PlanetCover.Visible = True

                End If

                ' GFX_StationTypes is indexed by the type's column 1 value, the same column used
                ' for the picker's jpg names. The result is copied into a new Bitmap.
                PIC_MarketType.Image = New Bitmap(GFX_StationTypes(Ar_DBType(a, 1)))
                ' Stops at the first row with this name. If no row matches, HasPlanet, the cover
                ' and PIC_MarketType keep their earlier state.
                Exit For

            End If

        Next

        ' The field click handlers set ManualEdit to True; Value_MarketType_Click does so right
        ' after opening the picker, before any button can be clicked. A False value means input
        ' did not start from a field click, and input then continues at the distance field.
        If ManualEdit = False Then

            TB_SetPosition(Value_MarketDistance)

        Else

            ' In manual editing, a new entry gets its radius, latitude and longitude reset to 0
            ' after a type change.
            If Selected_NewEntry Then

                Value_MarketRadius.Text = "0"
                Value_MarketLatitude.Text = "0"
                Value_MarketLongitude.Text = "0"

            End If

            ' A modified entry gets these three fields recomputed from its stored coordinates in
            ' columns 23 to 25 of Ar_DBRegMarkets, which replaces anything typed there. The radius
            ' shows three decimals with group separators, so 6371.5 becomes 6,371.500 with English
            ' separators. Latitude and longitude are rounded to 6 places.
            If Selected_ModifyEntry Then

                Dim Radius As Double = GetRadius(Ar_DBRegMarkets(Market_MainID, 23), Ar_DBRegMarkets(Market_MainID, 24), Ar_DBRegMarkets(Market_MainID, 25))
                Dim LatLon As List(Of Double) = XYZtoLatLon(Ar_DBRegMarkets(Market_MainID, 23), Ar_DBRegMarkets(Market_MainID, 24), Ar_DBRegMarkets(Market_MainID, 25))

                Value_MarketRadius.Text = Format(Radius, "#,##0.000")
                Value_MarketLatitude.Text = Math.Round(LatLon(0), 6)
                Value_MarketLongitude.Text = Math.Round(LatLon(1), 6)


            End If

        End If

        ' Called only after the type and the position fields are set, so FRM_TradeMarket_CheckSave
        ' works on the new values.
        FRM_TradeMarket_CheckSave()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Hover-out for the type buttons passes the button to Button_Dehighlight.
    ''' </summary>
    Private Sub BTN1_MouseLeave(sender As Object, e As EventArgs) Handles BTN10.MouseLeave,
                                                                          BTN11.MouseLeave, BTN12.MouseLeave, BTN13.MouseLeave, BTN14.MouseLeave, BTN15.MouseLeave, BTN16.MouseLeave, BTN17.MouseLeave, BTN18.MouseLeave, BTN19.MouseLeave, BTN2.MouseLeave, BTN20.MouseLeave, BTN21.MouseLeave, BTN22.MouseLeave, BTN23.MouseLeave, BTN3.MouseLeave, BTN4.MouseLeave, BTN5.MouseLeave, BTN6.MouseLeave, BTN7.MouseLeave, BTN8.MouseLeave, BTN9.MouseLeave, BTN1.MouseLeave

        Button_Dehighlight(sender)

    End Sub

    ''' <summary>
    ''' Hover for the type buttons passes the button to Button_Highlight on every mouse move.
    ''' </summary>
    Private Sub BTN1_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN10.MouseMove,
                                                                          BTN11.MouseMove, BTN12.MouseMove, BTN13.MouseMove, BTN14.MouseMove, BTN15.MouseMove, BTN16.MouseMove, BTN17.MouseMove, BTN18.MouseMove, BTN19.MouseMove, BTN2.MouseMove, BTN20.MouseMove, BTN21.MouseMove, BTN22.MouseMove, BTN23.MouseMove, BTN3.MouseMove, BTN4.MouseMove, BTN5.MouseMove, BTN6.MouseMove, BTN7.MouseMove, BTN8.MouseMove, BTN9.MouseMove, BTN1.MouseMove

        Button_Highlight(sender)

    End Sub

    ''' <summary>
    ''' Tests the lowest bit: 4 And 1 = 0 gives True and 5 And 1 = 1 gives False. Negative values
    ''' work the same way, so -2 counts as even.
    ''' </summary>
    Private Function IsEven(numToCheck As Integer) As Boolean
        Return (numToCheck And 1) = 0
    End Function

#End Region

#Region "TB-Markets code"

    Private Sub Value_MarketName_Click(sender As Object, e As EventArgs) Handles Value_MarketName.Click

        ' VB evaluates And before Or, so this exits when neither a new nor a modify entry is
        ' active, or whenever a delete is active. Every handler below opens with the same guard.
        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        ' Only one editor may be open at a time, so any visible text box, list box or type picker
        ' is closed before the field is handed to TB_SetPosition.
        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        TB_SetPosition(Value_MarketName)
        ' Records that input came from a field click; BTN1_Click reads this to choose between
        ' jumping to distance and refilling radius and coordinates.
        ManualEdit = True

    End Sub

    Private Sub Value_MarketVisits_Click(sender As Object, e As EventArgs) Handles Value_MarketVisits.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' Same pattern as the name field, for the visit count.
        TB_SetPosition(Value_MarketVisits)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketSystem_Click(sender As Object, e As EventArgs) Handles Value_MarketSystem.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' Text entry for the system name follows the same steps as the other text fields.
        TB_SetPosition(Value_MarketSystem)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketSectorID_Click(sender As Object, e As EventArgs) Handles Value_MarketSectorID.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        TB_SetPosition(Value_MarketSectorID)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketType_Click(sender As Object, e As EventArgs) Handles Value_MarketType.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        ' The type picker is left out of this check, so clicking the type field while the picker
        ' is open only brings it to the front again through FRM_MarketTypes_Show.
        If TB_Data.Visible Or LB_Data.Visible Then FRM_TradeMarket_Abort()

        ' There is no Play_Click here because FRM_MarketTypes_Show plays it.
        Button_Highlight(Value_MarketType)
        FRM_MarketTypes_Show()
        ManualEdit = True


    End Sub

    Private Sub Value_MarketDistance_Click(sender As Object, e As EventArgs) Handles Value_MarketDistance.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' This is also the field BTN1_Click moves to after a type choice when ManualEdit is False.
        TB_SetPosition(Value_MarketDistance)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketPEco_Click(sender As Object, e As EventArgs) Handles Value_MarketPEco.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' LB_Data is shared by all list fields, so it is cleared and refilled with this field's
        ' options on each click. Economy rows are read from index 0 to AzEconomy - 1, and no
        ' CL_None item is added, unlike the rare and allegiance lists, which start at row 1.
        LB_Data.Items.Clear()
        For a = 0 To AzEconomy - 1
            LB_Data.Items.Add(Ar_DBEconomy(a, 2))
        Next

        LB_SetPosition(Value_MarketPEco)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketSEco_Click(sender As Object, e As EventArgs) Handles Value_MarketSEco.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' Fills the same economy list as the primary economy field.
        LB_Data.Items.Clear()
        For a = 0 To AzEconomy - 1
            LB_Data.Items.Add(Ar_DBEconomy(a, 2))
        Next

        LB_SetPosition(Value_MarketSEco)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketRare_Click(sender As Object, e As EventArgs) Handles Value_MarketRare.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        LB_Data.Items.Clear()
        ' CL_None is listed first, ahead of the rare names from column 2 for rows 1 to AzRares,
        ' which are shown in upper case.
        LB_Data.Items.Add(CL_None)

        For a = 1 To AzRares

            LB_Data.Items.Add(UCase(Ar_DBRares(a, 2)))

        Next

        LB_SetPosition(Value_MarketRare)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketAllegiance_Click(sender As Object, e As EventArgs) Handles Value_MarketAllegiance.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        LB_Data.Items.Clear()
        ' CL_None comes first, followed by column 2 of Ar_DBAllegiance for rows 1 to AzAllegiance.
        LB_Data.Items.Add(CL_None)

        For a = 1 To AzAllegiance
            LB_Data.Items.Add(Ar_DBAllegiance(a, 2))
        Next

        LB_SetPosition(Value_MarketAllegiance)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketFaction_Click(sender As Object, e As EventArgs) Handles Value_MarketFaction.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        TB_SetPosition(Value_MarketFaction)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketState_Click(sender As Object, e As EventArgs) Handles Value_MarketState.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' The state options are a fixed list of CL_ constants, in this order, starting with
        ' CL_None.
        LB_Data.Items.Clear()
        LB_Data.Items.Add(CL_None)
        LB_Data.Items.Add(CL_Boom)
        LB_Data.Items.Add(CL_Outbreak)
        LB_Data.Items.Add(CL_Lockdown)
        LB_Data.Items.Add(CL_CivilUnrest)
        LB_Data.Items.Add(CL_War)
        LB_Data.Items.Add(CL_CivilWar)
        LB_Data.Items.Add(CL_Election)
        LB_Data.Items.Add(CL_Retreat)
        LB_Data.Items.Add(CL_Famine)
        LB_Data.Items.Add(CL_Bust)
        LB_Data.Items.Add(CL_Investment)
        LB_Data.Items.Add(CL_Expansion)

        LB_SetPosition(Value_MarketState)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketGov_Click(sender As Object, e As EventArgs) Handles Value_MarketGov.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        LB_Data.Items.Clear()
        ' Government options are also a fixed list of CL_ constants headed by CL_None.
        LB_Data.Items.Add(CL_None)
        LB_Data.Items.Add(CL_Anarchy)
        LB_Data.Items.Add(CL_GOV_Colony)
        LB_Data.Items.Add(CL_GOV_Communism)
        LB_Data.Items.Add(CL_GOV_Confederacy)
        LB_Data.Items.Add(CL_GOV_Cooperation)
        LB_Data.Items.Add(CL_GOV_Corporate)
        LB_Data.Items.Add(CL_GOV_Democracy)
        LB_Data.Items.Add(CL_GOV_DetentionCenter)
        LB_Data.Items.Add(CL_GOV_Dictatorship)
        LB_Data.Items.Add(CL_GOV_Feudal)
        LB_Data.Items.Add(CL_GOV_Imperial)
        LB_Data.Items.Add(CL_GOV_PrisonColony)
        LB_Data.Items.Add(CL_GOV_Theocracy)

        LB_SetPosition(Value_MarketGov)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketPlanet_Click(sender As Object, e As EventArgs) Handles Value_MarketPlanet.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' The planet field uses the shared text box like the other text fields.
        TB_SetPosition(Value_MarketPlanet)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketRadius_Click(sender As Object, e As EventArgs) Handles Value_MarketRadius.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' Radius, latitude and longitude are also overwritten by BTN1_Click when a type is chosen
        ' in manual mode.
        TB_SetPosition(Value_MarketRadius)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketLatitude_Click(sender As Object, e As EventArgs) Handles Value_MarketLatitude.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        TB_SetPosition(Value_MarketLatitude)
        ManualEdit = True

    End Sub

    Private Sub Value_MarketLongitude_Click(sender As Object, e As EventArgs) Handles Value_MarketLongitude.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        TB_SetPosition(Value_MarketLongitude)
        ManualEdit = True

    End Sub

    Private Sub PIC_Refuel_Click(sender As Object, e As EventArgs) Handles PIC_Refuel.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        ' Services are toggles: each click flips the flag and shows either the service picture or
        ' the close picture. No editor opens, but an open one is still closed first.
        HasRefuel = Not HasRefuel

        If HasRefuel Then
            PIC_Refuel.Image = My.Resources.Service_Refuel
        Else
            PIC_Refuel.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Repair_Click(sender As Object, e As EventArgs) Handles PIC_Repair.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasRepair = Not HasRepair

        If HasRepair Then
            PIC_Repair.Image = My.Resources.Service_Repair
        Else
            PIC_Repair.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Rearm_Click(sender As Object, e As EventArgs) Handles PIC_Rearm.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasRearm = Not HasRearm

        If HasRearm Then
            PIC_Rearm.Image = My.Resources.Service_Rearm
        Else
            PIC_Rearm.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Outiftting_Click(sender As Object, e As EventArgs) Handles PIC_Outiftting.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasOutfit = Not HasOutfit

        If HasOutfit Then
            ' Outfitting also switches its background, silver when on and black when off, which
            ' the other service icons do not do.
            PIC_Outiftting.BackColor = Color.Silver
            PIC_Outiftting.Image = My.Resources.Service_Outfit
        Else
            PIC_Outiftting.BackColor = Color.Black
            PIC_Outiftting.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Shipyard_Click(sender As Object, e As EventArgs) Handles PIC_Shipyard.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasShipyard = Not HasShipyard

        ' The shipyard's on picture is the Shipyard_dark resource, not a Service_ one.
        If HasShipyard Then
            PIC_Shipyard.Image = My.Resources.Shipyard_dark
        Else
            PIC_Shipyard.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_BlackMarket_Click(sender As Object, e As EventArgs) Handles PIC_BlackMarket.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasBMarket = Not HasBMarket

        If HasBMarket Then
            PIC_BlackMarket.Image = My.Resources.Service_BMarket
        Else
            PIC_BlackMarket.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Broker_Click(sender As Object, e As EventArgs) Handles PIC_Broker.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasBroker = Not HasBroker

        If HasBroker Then
            PIC_Broker.Image = My.Resources.Service_Broker
        Else
            PIC_Broker.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_TBroker_Click(sender As Object, e As EventArgs) Handles PIC_TBroker.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasTBroker = Not HasTBroker

        If HasTBroker Then
            PIC_TBroker.Image = My.Resources.Service_TBroker
        Else
            PIC_TBroker.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_MBroker_Click(sender As Object, e As EventArgs) Handles PIC_MBroker.Click

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        If TB_Data.Visible Or LB_Data.Visible Or FRM_MarketTypes.Visible Then FRM_TradeMarket_Abort()

        Play_Click()

        HasMBroker = Not HasMBroker

        If HasMBroker Then
            PIC_MBroker.Image = My.Resources.Service_MBroker
        Else
            PIC_MBroker.Image = My.Resources.close
        End If

    End Sub

    Private Sub PIC_Services_MouseLeave(sender As Object, e As EventArgs) Handles PIC_Refuel.MouseLeave, PIC_Repair.MouseLeave, PIC_Rearm.MouseLeave, PIC_Outiftting.MouseLeave, PIC_Shipyard.MouseLeave, PIC_BlackMarket.MouseLeave, PIC_Broker.MouseLeave, PIC_TBroker.MouseLeave, PIC_MBroker.MouseLeave

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        ' Leaving any service icon hides the shared hover frame and repaints the form.
        PIC_Highlight.Visible = False
        Me.Refresh()

    End Sub

    Private Sub PIC_Services_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC_Refuel.MouseMove, PIC_Repair.MouseMove, PIC_Rearm.MouseMove, PIC_Outiftting.MouseMove, PIC_Shipyard.MouseMove, PIC_BlackMarket.MouseMove, PIC_Broker.MouseMove, PIC_TBroker.MouseMove, PIC_MBroker.MouseMove

        If Selected_NewEntry = False And Selected_ModifyEntry = False Or Selected_DeleteEntry = True Then Exit Sub

        Dim PIC As Control = sender

        If PIC_Highlight.Visible = True And PIC_Coordinates.Left = PIC.Left - 2 Then Exit Sub

        ' The shared highlight frame is moved 2 px above and to the left of the hovered icon, so
        ' it surrounds that icon.
        PIC_Highlight.Top = PIC.Top - 2
        PIC_Highlight.Left = PIC.Left - 2
        PIC_Highlight.Visible = True

    End Sub

#End Region

End Class
