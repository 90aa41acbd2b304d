' Fills the star system panel from one row of Ar_DBStars, turning stored codes into localized
' labels and into security, economy, allegiance and power icons. Once the fields are filled,
' FRM_StarSystem_Update either shows the save button straight away in delete mode or hands over to
' FRM_StarSystem_CheckSave. That check reads the displayed texts back, marks each field's check
' label red or green, and shows the save button only when all nine counted checks pass.
Imports System.Data.SQLite
Partial Public Class Panel_Database
    Inherits Form

    Public Sub FRM_StarSystem_Update(ID As Integer)
        Value_X.Text = Ar_DBStars(ID, 3)
        Value_Y.Text = Ar_DBStars(ID, 4)
        Value_Z.Text = Ar_DBStars(ID, 5)
        ' A cartography code outside 0 to 4 matches none of these lines, so the label keeps the
        ' text from the previously shown system.
        If Ar_DBStars(ID, 6) = 0 Then Value_Cartography.Text = CL_None
        If Ar_DBStars(ID, 6) = 1 Then Value_Cartography.Text = CL_Visited
        If Ar_DBStars(ID, 6) = 2 Then Value_Cartography.Text = CL_Scanned
        If Ar_DBStars(ID, 6) = 3 Then Value_Cartography.Text = CL_Explored
        If Ar_DBStars(ID, 6) = 4 Then Value_Cartography.Text = CL_Mapped
        FRM_Notes.Text = Ar_DBStars(ID, 7)
        ' Column 8 is a row index into Ar_DBStarTypes, and column 4 of that row is the class text;
        ' 0 means no class is stored.
        If Ar_DBStars(ID, 8) <> 0 Then
            Value_StarClass.Text = Ar_DBStarTypes(Ar_DBStars(ID, 8), 4)
        Else
            Value_StarClass.Text = CL_Unknown
        End If
        Value_SystemFaction.Text = Ar_DBStars(ID, 9)
        Value_SystemState.Text = CheckLang(Ar_DBStars(ID, 10))
        Value_SystemGov.Text = CheckLang(Ar_DBStars(ID, 11))
        Value_SystemSecurity.Text = CheckLang(Ar_DBStars(ID, 12))
        ' Anything other than MEDIUM, HIGH or ANARCHY falls back to the low-security icon,
        ' including an empty value.
        Dim securityPicture As Bitmap = My.Resources.Security_Low
        If Ar_DBStars(ID, 12) = "MEDIUM" Then securityPicture = My.Resources.Security_Med
        If Ar_DBStars(ID, 12) = "HIGH" Then securityPicture = My.Resources.Security_High
        If Ar_DBStars(ID, 12) = "ANARCHY" Then securityPicture = My.Resources.Security_Anarchy
        PIC_SystemSecurity.Image = New Bitmap(securityPicture)
        ' The black background is reset on every call because only REPAIR changes it, and it would
        ' otherwise carry over to the next system shown.
        PIC_SystemEconomy.BackColor = Color.Black
        Dim economyPicture As Bitmap = My.Resources.ICO_Minus_off
        ' An empty economy shows CL_None with the minus icon, while an unlisted non-empty value
        ' still gets localized text but keeps the minus icon.
        If Ar_DBStars(ID, 13) = "" Then
            Value_SystemEconomy.Text = CL_None
        Else
            Value_SystemEconomy.Text = CheckLang(Ar_DBStars(ID, 13))
            If Ar_DBStars(ID, 13) = "AGRICULTURE" Then economyPicture = My.Resources.Eco_Agriculture
            If Ar_DBStars(ID, 13) = "EXTRACTION" Then economyPicture = My.Resources.Eco_Extraction
            If Ar_DBStars(ID, 13) = "HIGH TECH" Then economyPicture = My.Resources.Eco_HighTech
            If Ar_DBStars(ID, 13) = "INDUSTRIAL" Then economyPicture = My.Resources.Eco_Industry
            If Ar_DBStars(ID, 13) = "MILITARY" Then economyPicture = My.Resources.Eco_Military
            If Ar_DBStars(ID, 13) = "REFINERY" Then economyPicture = My.Resources.Eco_Refinery
            If Ar_DBStars(ID, 13) = "SERVICE" Then economyPicture = My.Resources.Eco_Service
            If Ar_DBStars(ID, 13) = "TERRAFORMING" Then economyPicture = My.Resources.Eco_Terraforming
            If Ar_DBStars(ID, 13) = "TOURISM" Then economyPicture = My.Resources.Eco_Tourism
            If Ar_DBStars(ID, 13) = "COLONY" Then economyPicture = My.Resources.Eco_Colony
            If Ar_DBStars(ID, 13) = "RESCUE" Then economyPicture = My.Resources.Eco_Rescue
            If Ar_DBStars(ID, 13) = "REPAIR" Then
                PIC_SystemEconomy.BackColor = Color.LightSteelBlue
                economyPicture = My.Resources.Service_Repair
            End If
            If Ar_DBStars(ID, 13) = "DAMAGED" Then economyPicture = My.Resources.Eco_Damaged
        End If
        PIC_SystemEconomy.Image = New Bitmap(economyPicture)
        Value_SystemAllegiance.Text = CheckLang(Ar_DBStars(ID, 14))
        ' economyPicture is reused here for the allegiance icon, starting from the unknown icon
        ' for an empty or unlisted value, and the result is assigned without making a new Bitmap.
        economyPicture = My.Resources.Unknown
        If Ar_DBStars(ID, 14) = "NONE" Then economyPicture = GFX_AllegianceTypes(0)
        If Ar_DBStars(ID, 14) = "ANARCHY" Then economyPicture = GFX_AllegianceTypes(1)
        If Ar_DBStars(ID, 14) = "EMPIRE" Then economyPicture = GFX_AllegianceTypes(2)
        If Ar_DBStars(ID, 14) = "ALLIANCE" Then economyPicture = GFX_AllegianceTypes(3)
        If Ar_DBStars(ID, 14) = "INDEPENDENT" Then economyPicture = GFX_AllegianceTypes(4)
        If Ar_DBStars(ID, 14) = "FEDERATION" Then economyPicture = GFX_AllegianceTypes(5)
        If Ar_DBStars(ID, 14) = "ENGINEER" Then economyPicture = GFX_AllegianceTypes(6)
        If Ar_DBStars(ID, 14) = "PILOTS FEDERATION" Then economyPicture = GFX_AllegianceTypes(7)
        If Ar_DBStars(ID, 14) = "THARGOID" Then economyPicture = GFX_AllegianceTypes(8)
        PIC_SystemAllegiance.Image = economyPicture
        ' A value containing a space is shown as stored, an empty one becomes "0", and a plain
        ' number is grouped, so "1234567" displays as "1,234,567".
        If Ar_DBStars(ID, 15).ToString.Contains(" ") Then
            Value_Population.Text = Ar_DBStars(ID, 15)
        ElseIf Ar_DBStars(ID, 15).ToString = "" Then
            Value_Population.Text = "0"
        Else
            Value_Population.Text = Format(CDec(Ar_DBStars(ID, 15)), "#,##0")
        End If
        economyPicture = My.Resources.ICO_Minus_off
        ' Power 0 means none; other values index Ar_Powers, whose column 2 is the displayed name,
        ' and only IDs 1 to 11 have their own icon.
        If Ar_DBStars(ID, 17) = 0 Then
            Value_Power.Text = CL_None
        Else
            Value_Power.Text = UCase(Ar_Powers(Ar_DBStars(ID, 17), 2))
            If Ar_DBStars(ID, 17) = 1 Then economyPicture = My.Resources.Power_Arissa_Lavigny_Duval
            If Ar_DBStars(ID, 17) = 2 Then economyPicture = My.Resources.Power_Aisling_Duval
            If Ar_DBStars(ID, 17) = 3 Then economyPicture = My.Resources.Power_Archon_Delaine
            If Ar_DBStars(ID, 17) = 4 Then economyPicture = My.Resources.Power_Denton_Patreus
            If Ar_DBStars(ID, 17) = 5 Then economyPicture = My.Resources.Power_Edmund_Mahon
            If Ar_DBStars(ID, 17) = 6 Then economyPicture = My.Resources.Power_Felicia_Winters
            If Ar_DBStars(ID, 17) = 7 Then economyPicture = My.Resources.Power_Li_Yong_Rui
            If Ar_DBStars(ID, 17) = 8 Then economyPicture = My.Resources.Power_Pranav_Antal
            If Ar_DBStars(ID, 17) = 9 Then economyPicture = My.Resources.Power_Zachary_Hudson
            If Ar_DBStars(ID, 17) = 10 Then economyPicture = My.Resources.Power_Zemina_Torval
            If Ar_DBStars(ID, 17) = 11 Then economyPicture = My.Resources.Power_Yuri_Grom
        End If
        PIC_Power.Image = New Bitmap(economyPicture)
        ' In delete mode, the save button is shown without running any field checks.
        If Selected_DeleteEntry = True Then
            BTN_Save.Visible = True
        Else
            FRM_StarSystem_CheckSave()
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Every Chk_ label is recoloured on each call, and ValueArray slots 1 to 9 record which checks
    ''' passed; slot 0 is never read.
    ''' </summary>
    Public Sub FRM_StarSystem_CheckSave()
        'Data Actual Save Function. Edits are only allowed if you entered at least one letter for the Name and selected a State
        Dim ValueArray(9) As Boolean
        'Star System Verification: Retuns True if the name dosn´t exist in the Stars Table and is at least one Letter or LabelText
        If Selected_NewEntry = True Then
            ' Red is set first, so any failure below leaves the name marked invalid.
            Chk_StarSystem.BackColor = Color.Red
            If Value_StarSystem.Text <> "" And Value_StarSystem.Text <> CL_EnterName Then
                If Stars_FindCount(Value_StarSystem.Text) = 0 Then
                    Chk_StarSystem.BackColor = Color.LimeGreen
                    ValueArray(1) = True
                End If
            End If
        End If
        ' When neither the new nor the modify flag is set, slot 1 stays False and saving is never
        ' offered.
        If Selected_ModifyEntry = True Then
            Chk_StarSystem.BackColor = Color.Red
            If Value_StarSystem.Text <> "" Then
                If Stars_FindCount(Value_StarSystem.Text) = 0 Then
                    Chk_StarSystem.BackColor = Color.LimeGreen
                    ValueArray(1) = True
                ElseIf Star_MainID = Stars_FindID(Value_StarSystem.Text, 0) Then
                    Chk_StarSystem.BackColor = Color.LimeGreen
                    ValueArray(1) = True
                End If
            End If
        End If
        'X,Y Z Coordinates Verification: Returns True for unknown and unused Coordinates. Assigns the ID for known Systems.
        Dim TargetID As String = Stars_FindXYZ(TryCDec(Value_X.Text, 0), TryCDec(Value_Y.Text, 0), TryCDec(Value_Z.Text, 0))
        Chk_X.BackColor = Color.Red
        Chk_Y.BackColor = Color.Red
        Chk_Z.BackColor = Color.Red
        ' An empty result means no stored system sits at these coordinates; otherwise the result
        ' passes through Stars_FindID, and the position is accepted only for the system being
        ' edited.
        If TargetID = "" Then
            Chk_X.BackColor = Color.LimeGreen
            Chk_Y.BackColor = Color.LimeGreen
            Chk_Z.BackColor = Color.LimeGreen
            ' X, Y and Z pass or fail together because they are checked as one position.
            ValueArray(2) = True
            ValueArray(3) = True
            ValueArray(4) = True
        ElseIf Star_MainID = Stars_FindID(TargetID, 0) Then
            Chk_X.BackColor = Color.LimeGreen
            Chk_Y.BackColor = Color.LimeGreen
            Chk_Z.BackColor = Color.LimeGreen
            ValueArray(2) = True
            ValueArray(3) = True
            ValueArray(4) = True
        End If
        'Cartography Verification: needs to be selected for Cartography
        Chk_Cartography.BackColor = Color.Red
        ' The placeholder is the concatenation CL_Select, a space and CL_State, so these checks
        ' reject the untouched prompt as well as an empty label.
        If Value_Cartography.Text <> "" And Value_Cartography.Text <> CL_Select & " " & CL_State Then
            Chk_Cartography.BackColor = Color.LimeGreen
            ValueArray(5) = True
        End If
        'Star Class Verification: Needs to be selected for Star Class verification
        Chk_StarClass.BackColor = Color.Red
        If Value_StarClass.Text <> "" And Value_StarClass.Text <> CL_Select & " " & CL_Class Then
            Chk_StarClass.BackColor = Color.LimeGreen
            ValueArray(6) = True
        End If
        'Population Verification: Needs to be added for correct Population verification
        Chk_Population.BackColor = Color.Red
        ' Population is checked only against empty and the entry prompt, so the "0" or verbatim
        ' text written by FRM_StarSystem_Update passes.
        If Value_Population.Text <> "" And Value_Population.Text <> CL_EnterPopulation Then
            Chk_Population.BackColor = Color.LimeGreen
            ValueArray(7) = True
        End If
        'Power Verification: Needs to be selected for Power Verification
        Chk_Power.BackColor = Color.Red
        If Value_Power.Text <> "" And Value_Power.Text <> CL_Select & " " & CL_Power Then
            Chk_Power.BackColor = Color.LimeGreen
            ValueArray(8) = True
        End If
        'Superpower Verification: Needs to be selected for Superpower Verification
        Chk_SystemAllegiance.BackColor = Color.Red
        If Value_SystemAllegiance.Text <> "" And Value_SystemAllegiance.Text <> CL_Select & " " & CL_SuperPower Then
            Chk_SystemAllegiance.BackColor = Color.LimeGreen
            ValueArray(9) = True
        End If
        'No Special Verification necessary, Value is confirmed
        Chk_SystemFaction.BackColor = Color.LimeGreen
        Chk_SystemState.BackColor = Color.LimeGreen
        Chk_SystemGov.BackColor = Color.LimeGreen
        Chk_SystemEconomy.BackColor = Color.LimeGreen
        Chk_SystemSecurity.BackColor = Color.LimeGreen
        ' The button is hidden first so that any single failed check leaves it hidden.
        BTN_Save.Visible = False
        For I = 1 To 9
            ' The loop stops at the first False slot, so reaching I = 9 proves that slots 1 to 9
            ' all passed.
            If ValueArray(I) = False Then Exit For
            If I = 9 Then BTN_Save.Visible = True
        Next
    End Sub
End Class
