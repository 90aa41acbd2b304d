' Moves star-system fields between the form's controls, the shared StarData buffer and the
' Ar_DBStars table. FRM_StarSystem_GetStarData reads the controls into StarData slots 2 to 17.
' FRM_StarSystem_SaveStarData then picks a row id, copies StarData into that row, zeroes its
' Ar_SystemContent row, writes it through the Stars_ and DB_StarSystems_ routines and recalculates
' the bubbles. FRM_StarSystems_ResetEntry blanks a row to "#EMPTY" so a later new entry can take
' it over. The field click handlers open the shared TB_Data box or a filled LB_Data list, and
' FRM_TradeMarket_Init clears the market view.
Imports System.Data.SQLite
Imports System.Net.Mail
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class Panel_Database
    Inherits Form

    ' #################################################################################################################
    Public Sub FRM_StarSystem_GetStarData()

        ' Only slots 2 to 17 are filled here; slot 1 (the row id) is set by
        ' FRM_StarSystem_SaveStarData before this call.
        StarData(2) = Value_StarSystem.Text
        ' Each coordinate is the result of TryCDec on the box text, with 0 passed as the second
        ' argument, the same value ResetEntry writes for a blank entry.
        StarData(3) = TryCDec(Value_X.Text, 0)
        StarData(4) = TryCDec(Value_Y.Text, 0)
        StarData(5) = TryCDec(Value_Z.Text, 0)
        ' Cartography becomes a code: 0 by default, then 1 to 4 for Visited, Scanned, Explored and
        ' Mapped. For example, "Explored" gives 3, and CL_NoData or any other text keeps 0.
        StarData(6) = 0
        If Value_Cartography.Text = CL_Visited Then StarData(6) = 1
        If Value_Cartography.Text = CL_Scanned Then StarData(6) = 2
        If Value_Cartography.Text = CL_Explored Then StarData(6) = 3
        If Value_Cartography.Text = CL_Mapped Then StarData(6) = 4
        StarData(7) = FRM_Notes.Text

        ' The star class is stored as the id in column 1 of the Ar_DBStarTypes row whose column 4
        ' text equals the box text. Column 4 is the same column Value_StarClass_Click lists. With
        ' no match the slot stays 0.
        StarData(8) = 0
        For I = 1 To AzStarTypes
            If Value_StarClass.Text = Ar_DBStarTypes(I, 4) Then
                StarData(8) = Ar_DBStarTypes(I, 1)
                Exit For
            End If
        Next I
        ' Each text field is kept only when it is neither empty nor its prompt text, such as
        ' CL_Select & " " & CL_State. Otherwise the slot is "". Security is tested against the
        ' State prompt, and Economy and Gov against the Type prompt.
        StarData(9) = ""
        If Value_SystemFaction.Text <> CL_EnterName And Value_SystemFaction.Text <> "" Then StarData(9) = Value_SystemFaction.Text
        StarData(10) = ""
        If Value_SystemState.Text <> CL_Select & " " & CL_State And Value_SystemState.Text <> "" Then StarData(10) = Value_SystemState.Text
        StarData(11) = ""
        If Value_SystemGov.Text <> CL_Select & " " & CL_Type And Value_SystemGov.Text <> "" Then StarData(11) = Value_SystemGov.Text
        StarData(12) = ""
        If Value_SystemSecurity.Text <> CL_Select & " " & CL_State And Value_SystemSecurity.Text <> "" Then StarData(12) = Value_SystemSecurity.Text
        StarData(13) = ""
        If Value_SystemEconomy.Text <> CL_Select & " " & CL_Type And Value_SystemEconomy.Text <> "" Then StarData(13) = Value_SystemEconomy.Text
        StarData(14) = ""
        If Value_SystemAllegiance.Text <> CL_Select & " " & CL_SuperPower And Value_SystemAllegiance.Text <> "" Then StarData(14) = Value_SystemAllegiance.Text

        ' Dots and commas are removed before conversion, so "1.234.567" and "1,234,567" both
        ' become 1234567, stored as the string "1234567".
        StarData(15) = CStr(TryCDec(Replace(Replace(Value_Population.Text, ".", ""), ",", ""), 0))

        ' Slot 16 is not edited on this form. When modifying, it keeps the value already held in
        ' Ar_DBStars for Star_MainID. A new entry starts at 0.
        If Selected_ModifyEntry = True Then
            StarData(16) = Ar_DBStars(Star_MainID, 16)
        Else : StarData(16) = 0

        End If
        ' Power is stored as the column 1 id of the Ar_Powers row whose upper-cased name matches
        ' the box text. CL_None, which Value_Power_Click adds first to its list, matches no row
        ' and leaves 0.
        StarData(17) = 0
        For I = 1 To AzPowers
            If Value_Power.Text = UCase(Ar_Powers(I, 2)) Then
                StarData(17) = Ar_Powers(I, 1)
                Exit For
            End If
        Next I
    End Sub

    ' #################################################################################################################
    Public Sub FRM_StarSystem_SaveStarData()

        ' InsertEntry turns True only when a new entry takes over an existing "#EMPTY" row instead
        ' of growing the arrays.
        InsertEntry = False

        If Selected_NewEntry = True Then
            ' A result of 0 means no reusable row, so the id becomes AzDBStars + 1. For example,
            ' with 120 stars and no "#EMPTY" row, the new star gets id 121.
            StarData(1) = Stars_FindID("#EMPTY", 0)
            If StarData(1) = 0 Then
                StarData(1) = AzDBStars + 1
            Else : InsertEntry = True
            End If

            If InsertEntry = False Then
                AzDBStars = AzDBStars + 1
                ' Ar_DBStars and Ar_SystemContent grow together so the new id indexes a row in
                ' both. The star table's column bound is taken from UBound(StarData), which keeps
                ' it as wide as the buffer copied into it below.
                ReDimEx(Ar_DBStars, AzDBStars, UBound(StarData))
                ReDimEx(Ar_SystemContent, AzDBStars, UBound(Ar_SystemContent, 2))
            End If
        Else : StarData(1) = Star_MainID
        End If

        ' When modifying, AddData_StarData(Star_MainID) runs before GetStarData. Any slot that
        ' both fill ends up holding the control value.
        If Selected_NewEntry = False Then AddData_StarData(Star_MainID)
        FRM_StarSystem_GetStarData()

        ' This must be worked out before the copy loop below. After the copy, the row equals
        ' StarData and the comparison would always be False.
        Dim CoordsChanged As Boolean = (StarData(3) <> Ar_DBStars(StarData(1), 3) Or StarData(4) <> Ar_DBStars(StarData(1), 4) Or StarData(5) <> Ar_DBStars(StarData(1), 5))

        ' The copy runs from column 1 to the table's second bound, so the id and slots 18 and 19
        ' are written from StarData as they stand, and column 0 is untouched.
        For I = 1 To UBound(Ar_DBStars, 2)
            Ar_DBStars(StarData(1), I) = StarData(I)
        Next I

        ' Every content column of this row, from 0 up, is set to 0. A reused or edited row
        ' therefore never keeps content values from before.
        For I = 0 To UBound(Ar_SystemContent, 2)
            Ar_SystemContent(StarData(1), I) = 0
        Next I

        If Selected_NewEntry = True Then
            ' A reused "#EMPTY" row already exists, so it is written with the Mod routines. An
            ' appended row goes through the Add routines instead.
            If InsertEntry = True Then Call Stars_ModEntry(StarData(1)) : Call DB_StarSystems_ModEntry()
            If InsertEntry = False Then Call Stars_AddEntry(StarData(1)) : Call DB_StarSystems_AddEntry()

            ' Ar_StarDistance(0, 0) is set to 0 before both bubble calculations run, the same step
            ' FRM_StarSystems_ResetEntry takes.
            Ar_StarDistance(0, 0) = 0

            Call L0_Calc_StarSystem_Bubble()
            Call L0_Calc_Region_Bubble()

        End If

        If Selected_ModifyEntry = True Then
            Call Stars_ModEntry(StarData(1)) : Call DB_StarSystems_ModEntry()
            ' Distance and bubbles are recomputed only when X, Y or Z differ from the values held
            ' in Ar_DBStars for this id before this save.
            If CoordsChanged Then
                ' Only the edited star's distance is recomputed, measured from Current.StarID and
                ' stored in column 0 of its Ar_StarDistance row, before the two bubble
                ' calculations.
                Ar_StarDistance(StarData(1), 0) = GetStarDistance(Current.StarID, CLng(StarData(1)))
                Call L0_Calc_StarSystem_Bubble()
                Call L0_Calc_Region_Bubble()
            End If
        End If

    End Sub

    ' #################################################################################################################
    Public Sub FRM_StarSystems_ResetEntry()

        ' Writing "#EMPTY" as the name marks the row as free, so the Stars_FindID("#EMPTY", 0)
        ' search in SaveStarData can reuse it. StarData(1) must already hold the id of the row to
        ' blank, since it is not set here.
        StarData(2) = "#EMPTY"
        StarData(3) = 0
        StarData(4) = 0
        StarData(5) = 0
        StarData(6) = 0
        StarData(7) = ""
        StarData(8) = 0
        StarData(9) = ""
        StarData(10) = ""
        StarData(11) = ""
        StarData(12) = ""
        StarData(13) = ""
        StarData(14) = ""
        StarData(15) = ""
        StarData(16) = 0
        StarData(17) = 0
        StarData(18) = 0
        StarData(19) = 0

        ' The copy starts at column 2, so the row's id in column 1 stays as it was. Its
        ' Ar_SystemContent row is left alone here and is zeroed when SaveStarData reuses it.
        For I = 2 To UBound(Ar_DBStars, 2)
            Ar_DBStars(StarData(1), I) = StarData(I)
        Next I
        Call Stars_ModEntry(StarData(1)) : Call DB_StarSystems_ModEntry()

        Ar_StarDistance(0, 0) = 0
        Call L0_Calc_StarSystem_Bubble()
        Call L0_Calc_Region_Bubble()

    End Sub

    ' #################################################################################################################
    Private Sub FRM_StarSystems_Click(sender As Object, e As System.EventArgs) Handles FRM_StarSystems.Click
        ' A click on the frame itself cancels any edit in progress through FRM_StarSystem_Abort.
        Call FRM_StarSystem_Abort()
    End Sub

    ' #################################################################################################################
    Private Sub BTN_SystemData_Click(sender As Object, e As System.EventArgs) Handles BTN_SystemData.Click
        Call Play_Click()
        ' Hiding FRM_Notes shows the data fields again. The two button colour pairs swap, so the
        ' active tab is drawn in VELRELIN_Color.
        FRM_Notes.Visible = False

        BTN_SystemData.BackColor = VELRELIN_Color : BTN_SystemData.ForeColor = Color.Black
        BTN_SystemNotes.BackColor = Color.Black : BTN_SystemNotes.ForeColor = Color.White

        Refresh()
    End Sub

    ' #################################################################################################################
    Private Sub BTN_SystemNotes_Click(sender As Object, e As System.EventArgs) Handles BTN_SystemNotes.Click
        ' The notes panel opens only while a new, modify or delete action is under way. With none
        ' active, the click is ignored and no sound plays.
        If Selected_NewEntry = False And Selected_ModifyEntry = False And Selected_DeleteEntry = False Then Exit Sub
        Call Play_Click()
        ' BringToFront puts the notes panel above the data fields it covers. FRM_Notes.Text is
        ' what GetStarData stores in slot 7.
        Call FRM_Notes.BringToFront() : FRM_Notes.Visible = True

        BTN_SystemData.BackColor = Color.Black : BTN_SystemData.ForeColor = Color.White
        BTN_SystemNotes.BackColor = VELRELIN_Color : BTN_SystemNotes.ForeColor = Color.Black

    End Sub

    ' #################################################################################################################
    Private Sub Value_StarSystem_Click(sender As System.Object, e As System.EventArgs) Handles Value_StarSystem.Click
        ' Every field handler below shares this guard: it acts only in new or modify mode and
        ' never in delete mode. Any open TB_Data or LB_Data editor is aborted first, so only one
        ' editor is open at a time. Each handler ends by setting ManualEdit to True.
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The name is typed into TB_Data, placed over this field by TB_SetPosition, and copied
        ' into slot 2 by GetStarData.
        Call TB_SetPosition(Value_StarSystem)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_X_Click(sender As Object, e As System.EventArgs) Handles Value_X.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The typed X text is turned into a number only on save, by TryCDec in GetStarData.
        Call TB_SetPosition(Value_X)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_Y_Click(sender As Object, e As System.EventArgs) Handles Value_Y.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' Y is edited the same way as X and lands in slot 4.
        Call TB_SetPosition(Value_Y)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_Z_Click(sender As Object, e As System.EventArgs) Handles Value_Z.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' Z is edited the same way and lands in slot 5. A change in X, Y or Z on modify triggers
        ' the distance and bubble recalculation.
        Call TB_SetPosition(Value_Z)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_Cartography_Click(sender As Object, e As System.EventArgs) Handles Value_Cartography.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The list is rebuilt on each click. Its order matches the 0 to 4 cartography codes in
        ' GetStarData, with CL_NoData coming out as 0.
        LB_Data.Items.Clear()
        LB_Data.Items.Add(CL_NoData)
        LB_Data.Items.Add(CL_Visited)
        LB_Data.Items.Add(CL_Scanned)
        LB_Data.Items.Add(CL_Explored)
        LB_Data.Items.Add(CL_Mapped)
        Call LB_SetPosition(Value_Cartography)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_StarClass_Click(sender As Object, e As System.EventArgs) Handles Value_StarClass.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        LB_Data.Items.Clear()
        ' The choices come from column 4 of Ar_DBStarTypes, the same text GetStarData later
        ' matches to find the class id.
        For I = 1 To AzStarTypes
            LB_Data.Items.Add(Ar_DBStarTypes(I, 4))
        Next I
        Call LB_SetPosition(Value_StarClass)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_Population_Click(sender As Object, e As System.EventArgs) Handles Value_Population.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' Population is typed as free text, and dots and commas in it are removed when it is
        ' saved.
        Call TB_SetPosition(Value_Population)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_Power_Click(sender As Object, e As System.EventArgs) Handles Value_Power.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        LB_Data.Items.Clear()
        LB_Data.Items.Add(CL_None)
        For I = 1 To AzPowers
            ' Names are upper-cased here, just as GetStarData upper-cases Ar_Powers before
            ' comparing, so a picked name finds its row.
            LB_Data.Items.Add(UCase(Ar_Powers(I, 2)))
        Next I
        Call LB_SetPosition(Value_Power)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemAllegiance_Click(sender As Object, e As System.EventArgs) Handles Value_SystemAllegiance.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        LB_Data.Items.Clear()
        ' Allegiance is stored as text, not as an id. Picking CL_None stores the CL_None text,
        ' because GetStarData only drops the prompt and empty text.
        LB_Data.Items.Add(CL_None)
        For I = 1 To AzAllegiance
            LB_Data.Items.Add(Ar_DBAllegiance(I, 2))
        Next I
        Call LB_SetPosition(Value_SystemAllegiance)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemFaction_Click(sender As Object, e As System.EventArgs) Handles Value_SystemFaction.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The faction is free text. Leaving the CL_EnterName prompt in the box saves an empty slot
        ' 9.
        Call TB_SetPosition(Value_SystemFaction)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemState_Click(sender As Object, e As System.EventArgs) Handles Value_SystemState.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The chosen state text is stored as it is in slot 10, and CL_None is kept as text.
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
        Call LB_SetPosition(Value_SystemState)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemGov_Click(sender As Object, e As System.EventArgs) Handles Value_SystemGov.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        ' The chosen government text is stored in slot 11 as it is.
        LB_Data.Items.Clear()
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
        Call LB_SetPosition(Value_SystemGov)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemEconomy_Click(sender As Object, e As System.EventArgs) Handles Value_SystemEconomy.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        LB_Data.Items.Clear()
        ' This list reads Ar_DBEconomy from index 0 to AzEconomy - 1, unlike the other lists,
        ' which start at 1. It adds no CL_None entry, and the choice is stored as text in slot 13.
        For I = 0 To AzEconomy - 1
            LB_Data.Items.Add(Ar_DBEconomy(I, 2))
        Next I
        Call LB_SetPosition(Value_SystemEconomy)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Private Sub Value_SystemSecurity_Click(sender As Object, e As System.EventArgs) Handles Value_SystemSecurity.Click
        If Selected_NewEntry = False And Selected_ModifyEntry = False Then Exit Sub
        If Selected_DeleteEntry = True Then Exit Sub
        If TB_Data.Visible = True Or LB_Data.Visible = True Then Call FRM_StarSystem_Abort()
        Call Play_Click()
        LB_Data.Items.Clear()
        ' The chosen security text is stored in slot 12. CL_Anarchy appears here as well as in the
        ' government list.
        LB_Data.Items.Add(CL_Unknown)
        LB_Data.Items.Add(CL_Lawless)
        LB_Data.Items.Add(CL_Anarchy)
        LB_Data.Items.Add(CL_Low)
        LB_Data.Items.Add(CL_Med)
        LB_Data.Items.Add(CL_High)
        Call LB_SetPosition(Value_SystemSecurity)
        ManualEdit = True
    End Sub

    ' #################################################################################################################
    Public Sub FRM_TradeMarket_Init()

        ' Resets the market view: closes both field editors and the type panel, empties every
        ' market value, sets each check label back to VELRELIN_Color and shows the Unknown image for
        ' type, allegiance, economy and rare.
        LB_Data.Visible = False
        TB_Data.Visible = False
        FRM_MarketTypes.Visible = False

        Value_MarketName.Text = ""
        Value_MarketVisits.Text = ""
        Value_MarketSystem.Text = ""
        Value_MarketSectorID.Text = ""
        Value_MarketType.Text = ""
        Value_MarketDistance.Text = ""
        Value_MarketPEco.Text = ""
        Value_MarketSEco.Text = ""
        Value_MarketRare.Text = ""
        Value_MarketAllegiance.Text = ""
        Value_MarketFaction.Text = ""
        Value_MarketState.Text = ""
        Value_MarketGov.Text = ""
        Value_MarketPlanet.Text = ""
        Value_MarketRadius.Text = ""
        Value_MarketLatitude.Text = ""
        Value_MarketLongitude.Text = ""

        Chk_MarketName.BackColor = VELRELIN_Color
        Chk_MarketVisits.BackColor = VELRELIN_Color
        Chk_MarketSystem.BackColor = VELRELIN_Color
        Chk_MarketSectorID.BackColor = VELRELIN_Color
        Chk_MarketType.BackColor = VELRELIN_Color
        Chk_MarketDistance.BackColor = VELRELIN_Color
        Chk_MarketPEco.BackColor = VELRELIN_Color
        Chk_MarketSEco.BackColor = VELRELIN_Color
        Chk_MarketSystem.BackColor = VELRELIN_Color
        Chk_MarketRare.BackColor = VELRELIN_Color
        Chk_MarketServices.BackColor = VELRELIN_Color
        Chk_MarketAllegiance.BackColor = VELRELIN_Color
        Chk_MarketFaction.BackColor = VELRELIN_Color
        Chk_MarketState.BackColor = VELRELIN_Color
        Chk_MarketGov.BackColor = VELRELIN_Color
        Chk_MarketPlanet.BackColor = VELRELIN_Color
        Chk_MarketRadius.BackColor = VELRELIN_Color
        Chk_MarketLatitude.BackColor = VELRELIN_Color
        Chk_MarketLongitude.BackColor = VELRELIN_Color

        PIC_MarketType.Image = My.Resources.Unknown
        PIC_MarketAllegiance.Image = My.Resources.Unknown
        PIC_MarketEconomy.Image = My.Resources.Unknown
        PIC_MarketRare.Image = My.Resources.Unknown

        ' Market_PlanetCover and PIC_Highlight are hidden too, so no overlay from the previous
        ' market stays on the cleared view.
        Market_PlanetCover.Visible = False
        PIC_Highlight.Visible = False

    End Sub


End Class
