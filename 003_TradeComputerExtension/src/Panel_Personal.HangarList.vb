' Renders the hangar panel of the personal form: summary figures for the whole fleet, a five-slot
' page of ship cards, and the wheel, scrollbar and sort-button handlers that drive it.
' Show_HangarList first adds elapsed minutes to the current ship's playtime in Ar_PlayerShips. It
' then computes totals from Ar_PlayerShips and fills the slots from Ar_FTRPlayerShips, starting at
' the offset held in SB_Hangar.Value. Scrolling changes that offset and redraws. Sort buttons
' update the shared Sort_* flags and SortDir, call Sort_HangarList, then redraw. Controls are
' located by name prefix plus slot number 1 to 5, so each prefix needs a matching control in every
' slot.
Imports System.IO

Partial Public Class Panel_Personal
    Inherits System.Windows.Forms.Form

    Public Sub Show_HangarList()
        ' Fill up the current panel with data.
        Dim NR As String = "" ' Background panel
        Dim IDP As String = "" ' Ship picture
        Dim SNP As String = "" ' Ship name
        Dim STP As String = "" ' Ship type
        Dim SZP As String = "" ' Ship size
        Dim MLP As String = "" ' Mileage
        Dim VP As String = "" ' Ship value
        Dim BD As String = "" ' Ship Base Distance
        Dim SSN As String = "" ' StarSystem Name
        Dim SBNA As String = "" ' Starbase Name
        Dim SZT As String = "" ' Ship Size text
        Dim MLT As String = "" ' Mileage text
        Dim VT As String = "" ' Value text
        Dim BDT As String = "" ' Distance to base text
        Dim SSNA As String = "" ' Starsystem Name text
        Dim SBNT As String = "" ' Starbase Name text
        Dim SHP As String = "" ' Ship id text
        Dim PT As String = "" ' Playtime text
        Dim IDV As String = "" ' Ship ID Value
        Dim PTV As String = ""

        Dim E As Integer

        ' Indexes 1 to 3 count small, medium and large ships; index 0 is left unused.
        Dim ShipsSmall(3) As Integer
        ' The strict greater-than below means ties keep the earliest ship. If every playtime is 0,
        ' the favourite type stays empty and the name falls back to CL_UnNamed.
        Dim MostPlayedTime As Integer = 0
        Dim FavShipType As String = ""
        Dim FavShip As String = ""

        NR = "HG_Back"
        IDP = "HG_ShipPic"
        SNP = "HG_Value_ShipName"
        STP = "HG_Value_SType"
        SZP = "HG_Value_Size"
        MLP = "HG_Value_Mileage"
        VP = "HG_Value_Value"
        BD = "HG_Value_Distance"
        SSN = "HG_Value_StarSystem"
        SBNA = "HG_Value_Station"

        SZT = "HG_TXT_ShipSize"
        MLT = "HG_TXT_Mileage"
        VT = "HG_TXT_Value"
        BDT = "HG_TXT_Distance"
        SSNA = "HG_TXT_StarSystem"
        SBNT = "HG_TXT_Station"
        SHP = "HG_TXT_ShipID"
        PT = "HG_TXT_Playtime"
        IDV = "HG_Value_ID"
        PTV = "HG_Value_Playtime"

        ' Scroll offset: slot 1 shows filtered row SelectedPage, so a value of 2 starts the page
        ' at the third entry.
        Dim SelectedPage As Integer = SB_Hangar.Value

        ' Adds the minutes since ShipTime to the current ship's playtime in column 8. ShipTime is
        ' reset and data saved only when the added count is nonzero, so redraws within a shorter
        ' gap leave ShipTime alone and the time keeps accumulating.
        For E = 1 To AzPlayerShips
            If CurrentShip.ShipID = Ar_PlayerShips(E, 1) Then
                Dim TestInt As Integer = Ar_PlayerShips(E, 8)
                Ar_PlayerShips(E, 8) += DateDiff(DateInterval.Minute, ShipTime, Date.UtcNow)
                If TestInt <> Ar_PlayerShips(E, 8) Then
                    ShipTime = DateTime.UtcNow
                    Save_Player_Data()
                End If
                Exit For
            End If
        Next

        ' Fleet totals come from the full, 1-based Ar_PlayerShips table: value in column 6,
        ' playtime minutes in column 8, and type ID in column 2. The type ID indexes Ar_DBShips,
        ' where column 3 is the size code and column 2 the type name.
        Dim FleetValue As Decimal = 0
        For E = 1 To AzPlayerShips
            FleetValue += Ar_PlayerShips(E, 6)
            If Ar_DBShips(Ar_PlayerShips(E, 2), 3) = "S" Then ShipsSmall(1) += 1
            If Ar_DBShips(Ar_PlayerShips(E, 2), 3) = "M" Then ShipsSmall(2) += 1
            If Ar_DBShips(Ar_PlayerShips(E, 2), 3) = "L" Then ShipsSmall(3) += 1
            If Ar_PlayerShips(E, 8) > MostPlayedTime Then
                MostPlayedTime = Ar_PlayerShips(E, 8)
                FavShipType = Ar_DBShips(Ar_PlayerShips(E, 2), 2)
                FavShip = Ar_PlayerShips(E, 3)
            End If
        Next

        If FavShip = "" Then FavShip = CL_UnNamed

        ' The ship count shown is the filtered count AzFTRPlayerShips, while value, size counts
        ' and favourite come from the full table.
        Value_NoShips.Text = AzFTRPlayerShips
        ' Digit grouping with no decimals: 1234567 becomes 1,234,567 CR., and 0 still shows as 0
        ' because of the trailing 0 placeholder.
        Value_TValue.Text = Format(FleetValue, "###,###,###,##0") + " CR."
        Value_ShpType.Text = FavShipType
        Value_FavShip.Text = FavShip

        Dim TSinceJDp As Double
        Dim DaysJD As Long
        Dim HoursJD As Long
        Dim MinutesJD As Long
        TSinceJDp = MostPlayedTime

        ' Splits minutes into days, hours and minutes: 1530 gives Days 1, Hours Fix(25.5) - 24 =
        ' 1, Minutes 1530 - 1440 - 60 = 30.
        DaysJD = Fix(TSinceJDp / 1440)
        HoursJD = Fix(TSinceJDp / 60) - (DaysJD * 24)
        MinutesJD = TSinceJDp - (DaysJD * 1440) - (HoursJD * 60)
        Dim TimeText As String
        ' Singular unit words are used only for exactly 1; 0 and anything above take the plural.
        If DaysJD = 1 Then TimeText = CL_Day + ", " Else TimeText = CL_Days + ", "
        Value_PlayTime.Text = DaysJD & " " & TimeText
        If HoursJD = 1 Then TimeText = CL_Hour + ", " Else TimeText = CL_Hours + ", "
        Value_PlayTime.Text += HoursJD & " " & TimeText
        If MinutesJD = 1 Then TimeText = CL_Minute Else TimeText = CL_Minutes
        Value_PlayTime.Text += MinutesJD & " " & TimeText

        Value_Ships_S.Text = ShipsSmall(1)
        Value_Ships_M.Text = ShipsSmall(2)
        Value_Ships_L.Text = ShipsSmall(3)

        BTN_ImageData.Visible = False
        BTN_SetDestination.Visible = False

        ' Five slots per page. E is the 1-based position in the filtered list and E - SelectedPage
        ' is the slot number. The filtered row read is E - 1 because Ar_FTRPlayerShips is 0-based.
        For E = 1 + SelectedPage To 5 + SelectedPage
            ' Find searches child controls recursively. Each result is indexed with (0) without a
            ' length check, so a missing control for any prefix and slot throws.
            Dim Panels As Control() = Controls.Find(NR & CStr(E - SelectedPage), True)

            Dim ShipIDP As PictureBox = DirectCast(Controls.Find(IDP & CStr(E - SelectedPage), True)(0), PictureBox)
            Dim ShipNamePs As Control() = Controls.Find(SNP & CStr(E - SelectedPage), True)
            Dim ShiTypeP As Control() = Controls.Find(STP & CStr(E - SelectedPage), True)
            Dim ShipSizeP As Control() = Controls.Find(SZP & CStr(E - SelectedPage), True)
            Dim MileageP As Control() = Controls.Find(MLP & CStr(E - SelectedPage), True)
            Dim ShipValueP As Control() = Controls.Find(VP & CStr(E - SelectedPage), True)
            Dim ShipDtBaseP As Control() = Controls.Find(BD & CStr(E - SelectedPage), True)
            Dim ShipSysNameP As Control() = Controls.Find(SSN & CStr(E - SelectedPage), True)
            Dim ShipSBNameP As Control() = Controls.Find(SBNA & CStr(E - SelectedPage), True)
            Dim ShipSizeTP As Control() = Controls.Find(SZT & CStr(E - SelectedPage), True)
            Dim MileageTP As Control() = Controls.Find(MLT & CStr(E - SelectedPage), True)
            Dim ShipValueTP As Control() = Controls.Find(VT & CStr(E - SelectedPage), True)
            Dim ShipDTBaseTP As Control() = Controls.Find(BDT & CStr(E - SelectedPage), True)
            Dim ShipSysNameTP As Control() = Controls.Find(SSNA & CStr(E - SelectedPage), True)
            Dim ShipSBNameTP As Control() = Controls.Find(SBNT & CStr(E - SelectedPage), True)
            Dim ShipIDTP As Control() = Controls.Find(SHP & CStr(E - SelectedPage), True)
            Dim ShipPlaytimeTP As Control() = Controls.Find(PT & CStr(E - SelectedPage), True)
            Dim ShipIDVP As Control() = Controls.Find(IDV & CStr(E - SelectedPage), True)
            Dim ShipPlaytimeVP As Control() = Controls.Find(PTV & CStr(E - SelectedPage), True)

            ' The slot background colour is reset on every pass, whether or not the slot is
            ' filled.
            Panels(0).BackColor = VELRELIN_Color_Dark

            ' Rows past the filtered count hide the whole slot; with 6 ships and an offset of 2,
            ' slot 5 (E = 7) is hidden.
            If E <= AzFTRPlayerShips Then
                Panels(0).Visible = True
                Dim Pfade As String
                ' Picture lookup order: first Player.Folder\SHIPS\ID<ship id>_<type name
                ' upper-cased, spaces removed>.png, then the stock GFX\Ships\Ship<type id>.jpg,
                ' otherwise no image.
                Pfade = Player.Folder + "\SHIPS\ID" + CStr(Ar_FTRPlayerShips(E - 1, 1)) + "_"
                If File.Exists(Pfade + Replace(UCase(Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 2)), " ", "") + ".png") Then
                    Pfade = Player.Folder + "\SHIPS\ID" + CStr(Ar_FTRPlayerShips(E - 1, 1)) + "_"
                    Dim ShipImg As Bitmap
                    ' Backslashes are swapped for the platform separator when the file is loaded.
                    ShipImg = Image.FromFile((Pfade + Replace(UCase(Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 2)), " ", "") + ".png").Replace("\"c, IO.Path.DirectorySeparatorChar))
                    ' Copying into a new Bitmap and disposing the loaded image releases the file,
                    ' since Image.FromFile keeps it open until disposed.
                    ShipIDP.Image = New Bitmap(ShipImg)
                    ShipImg.Dispose()
                Else
                    If File.Exists(AppPath + "\GFX\Ships\Ship" + CStr(Ar_FTRPlayerShips(E - 1, 2)) + ".jpg") Then
                        Dim ShipImg As Bitmap
                        ShipImg = Image.FromFile((AppPath + "\GFX\Ships\Ship" + CStr(Ar_FTRPlayerShips(E - 1, 2)) + ".jpg").Replace("\"c, IO.Path.DirectorySeparatorChar))
                        ShipIDP.Image = New Bitmap(ShipImg)
                        ShipImg.Dispose()
                    Else
                        ShipIDP.Image = Nothing
                    End If
                End If
                ShipIDP.Visible = True

                ' Empty names fall back to CL_UnNamed; others are shown upper-cased.
                If Ar_FTRPlayerShips(E - 1, 3) <> "" Then
                    ShipNamePs(0).Text = UCase(Ar_FTRPlayerShips(E - 1, 3))
                Else
                    ShipNamePs(0).Text = CL_UnNamed
                End If

                ShipNamePs(0).BackColor = VELRELIN_Color
                ShipNamePs(0).ForeColor = Color.Black
                ShipNamePs(0).Visible = True

                ShiTypeP(0).Text = UCase(Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 2))
                ShiTypeP(0).BackColor = VELRELIN_Color
                ShiTypeP(0).ForeColor = Color.Black
                ShiTypeP(0).Visible = True

                ' The size code comes from Ar_DBShips column 3; any other code leaves the label's
                ' previous text in place.
                If Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 3) = "S" Then ShipSizeP(0).Text = CL_Small
                If Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 3) = "M" Then ShipSizeP(0).Text = CL_Med
                If Ar_DBShips(Ar_FTRPlayerShips(E - 1, 2), 3) = "L" Then ShipSizeP(0).Text = CL_Large
                ShipSizeP(0).Visible = True

                ' Filtered rows use a different column layout from Ar_PlayerShips: 6 mileage, 5
                ' value, 7 distance to base, 8 star system, 9 station, 1 ship ID, 10 playtime
                ' minutes. Format #,##0.## shows up to two decimals, so 1234.5 appears as 1,234.5.
                MileageP(0).Text = Format(Ar_FTRPlayerShips(E - 1, 6), "#,##0.##") & " " & CL_ly : MileageP(0).Visible = True

                ShipValueP(0).Text = Format(Ar_FTRPlayerShips(E - 1, 5), "#,###,##0") & " CR."
                FleetValue += Ar_FTRPlayerShips(E - 1, 5)
                ShipValueP(0).Visible = True

                ShipDtBaseP(0).Text = Format(Ar_FTRPlayerShips(E - 1, 7), "#,##0.##") & " " & CL_ly : ShipDtBaseP(0).Visible = True

                ShipSysNameP(0).Text = Ar_FTRPlayerShips(E - 1, 8) : ShipSysNameP(0).Visible = True
                ' Ampersands are doubled so the label shows them literally instead of treating
                ' them as mnemonic markers.
                ShipSBNameP(0).Text = Replace(Ar_FTRPlayerShips(E - 1, 9), "&", "&&") : ShipSBNameP(0).Visible = True
                ShipSizeTP(0).Visible = True
                MileageTP(0).Visible = True
                ShipValueTP(0).Visible = True
                ShipDTBaseTP(0).Visible = True
                ShipSysNameTP(0).Visible = True
                ShipSBNameTP(0).Visible = True
                ShipIDTP(0).Visible = True
                ShipPlaytimeTP(0).Visible = True

                ShipIDVP(0).Text = Ar_FTRPlayerShips(E - 1, 1)
                ShipIDVP(0).Visible = True

                Dim Playtime As Double
                Dim DaysJDPP As Long
                Dim HoursJDPP As Long
                Dim MinutesJDPP As Long
                Dim DaysJDPP_Text As String
                Dim HoursJDPP_Text As String
                Dim MinutesJDPP_Text As String
                ' Playtime in minutes is rendered as DD:HH:MM, each part padded to two digits:
                ' 1530 gives 01:01:30. 100 or more days shows three digits.
                Playtime = CDbl(Ar_FTRPlayerShips(E - 1, 10))

                DaysJDPP = Fix(Playtime / 1440)
                HoursJDPP = Fix(Playtime / 60) - (DaysJDPP * 24)
                MinutesJDPP = Playtime - (DaysJDPP * 1440) - (HoursJDPP * 60)
                DaysJDPP_Text = DaysJDPP.ToString()
                If Len(DaysJDPP_Text) = 1 Then DaysJDPP_Text = "0" & DaysJDPP_Text
                HoursJDPP_Text = HoursJDPP.ToString()
                If Len(HoursJDPP_Text) = 1 Then HoursJDPP_Text = "0" & HoursJDPP_Text
                MinutesJDPP_Text = MinutesJDPP.ToString()
                If Len(MinutesJDPP_Text) = 1 Then MinutesJDPP_Text = "0" & MinutesJDPP_Text

                ShipPlaytimeVP(0).Text = DaysJDPP_Text & ":" & HoursJDPP_Text & ":" & MinutesJDPP_Text
                ShipPlaytimeVP(0).Visible = True
            Else
                ' Every control of an unused slot is hidden, so data from a previously shown page
                ' doesn't stay visible.
                Panels(0).Visible = False
                ShipIDP.Visible = False
                ShipNamePs(0).Visible = False
                ShiTypeP(0).Visible = False
                ShipSizeP(0).Visible = False
                MileageP(0).Visible = False
                ShipValueP(0).Visible = False
                ShipDtBaseP(0).Visible = False
                ShipSysNameP(0).Visible = False
                ShipSBNameP(0).Visible = False
                ShipSizeTP(0).Visible = False
                MileageTP(0).Visible = False
                ShipValueTP(0).Visible = False
                ShipDTBaseTP(0).Visible = False
                ShipSysNameTP(0).Visible = False
                ShipSBNameTP(0).Visible = False
                ShipIDTP(0).Visible = False
                ShipPlaytimeTP(0).Visible = False
                ShipIDVP(0).Visible = False
                ShipPlaytimeVP(0).Visible = False
            End If
        Next

        ' Forces an immediate repaint so the refilled slots show at once.
        Refresh()
    End Sub

    ''' <summary>
    ''' Sets each sort button's look from its flag: all false ones are dehighlighted first, then
    ''' true ones highlighted. The click handlers below set one flag true and the others false.
    ''' </summary>
    Public Sub Color_SRT_Buttons()
        If Sort_Name = False Then Button_Dehighlight(SRT_Name)
        If Sort_Type = False Then Button_Dehighlight(SRT_Type)
        If Sort_Size = False Then Button_Dehighlight(SRT_Size)
        If Sort_Mileage = False Then Button_Dehighlight(SRT_Mileage)
        If Sort_Playtime = False Then Button_Dehighlight(SRT_PlayTime)
        If Sort_Value = False Then Button_Dehighlight(SRT_Value)
        If Sort_Distance = False Then Button_Dehighlight(SRT_Distance)
        If Sort_Name = True Then Button_Highlight(SRT_Name)
        If Sort_Type = True Then Button_Highlight(SRT_Type)
        If Sort_Size = True Then Button_Highlight(SRT_Size)
        If Sort_Mileage = True Then Button_Highlight(SRT_Mileage)
        If Sort_Playtime = True Then Button_Highlight(SRT_PlayTime)
        If Sort_Value = True Then Button_Highlight(SRT_Value)
        If Sort_Distance = True Then Button_Highlight(SRT_Distance)
    End Sub

    ''' <summary>
    ''' Moves the page one slot per wheel event, whatever the delta size. A notch down (Delta -120)
    ''' gives ChangeValue 1 and steps forward; a notch up steps back. Both the delta-sized bound and
    ''' the one-step bound must stay within the scrollbar range. Redraw happens only after a step or
    ''' a zero delta.
    ''' </summary>
    Private Sub HG_Market11_Mousewheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FRM_Hangar.MouseWheel
        ' A hidden scrollbar means the wheel does nothing.
        If SB_Hangar.Visible = False Then Exit Sub
        Dim ChangeValue As Integer = e.Delta / -120
        Dim TestValue As Long = SB_Hangar.Value

        If e.Delta < 0 Then
            If TestValue + ChangeValue > SB_Hangar.Maximum Then Exit Sub
            If TestValue + 1 > SB_Hangar.Maximum Then Exit Sub
            SB_Hangar.Value += 1
        End If
        If e.Delta > 0 Then
            If TestValue + ChangeValue < SB_Hangar.Minimum Then Exit Sub
            If TestValue - 1 < SB_Hangar.Minimum Then Exit Sub
            SB_Hangar.Value -= 1
        End If

        Show_HangarList()
    End Sub

    ''' <summary>
    ''' Dragging or clicking the scrollbar redraws from its new Value.
    ''' </summary>
    Private Sub HG_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB_Hangar.Scroll
        Show_HangarList()
    End Sub

    ''' <summary>
    ''' Clicking the active sort button flips SortDir between 0 and 1; switching to this column from
    ''' another resets it to 0. The flags are then made exclusive and the buttons recoloured.
    ''' Sort_HangarList runs before Show_HangarList, so the redraw follows it.
    ''' </summary>
    Private Sub SRT_Name_Click(sender As Object, e As EventArgs) Handles SRT_Name.Click
        Play_Click()
        If Sort_Name = True Then
            If SortDir = 0 Then SortDir = 1 Else SortDir = 0
        Else
            SortDir = 0
        End If
        Sort_Name = True : Sort_Distance = False : Sort_Type = False : Sort_Value = False
        Sort_Size = False : Sort_Mileage = False : Sort_Playtime = False
        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    ''' <summary>
    ''' Same toggle-and-reset pattern as the name button, applied to the type column.
    ''' </summary>
    Private Sub SRT_Type_Click(sender As Object, e As EventArgs) Handles SRT_Type.Click
        Play_Click()
        If Sort_Type = True Then
            If SortDir = 0 Then SortDir = 1 Else SortDir = 0
        Else
            SortDir = 0
        End If
        Sort_Type = True : Sort_Distance = False : Sort_Name = False : Sort_Value = False
        Sort_Size = False
        Sort_Mileage = False
        Sort_Playtime = False

        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub

    ''' <summary>
    ''' Same toggle-and-reset pattern, applied to the size column.
    ''' </summary>
    Private Sub SRT_Size_Click(sender As Object, e As EventArgs) Handles SRT_Size.Click
        Play_Click()
        If Sort_Size = True Then
            If SortDir = 0 Then SortDir = 1 Else SortDir = 0
        Else
            SortDir = 0
        End If
        Sort_Size = True : Sort_Distance = False : Sort_Type = False : Sort_Value = False
        Sort_Name = False
        Sort_Mileage = False
        Sort_Playtime = False

        Color_SRT_Buttons()
        Sort_HangarList()
        Show_HangarList()
    End Sub
End Class
