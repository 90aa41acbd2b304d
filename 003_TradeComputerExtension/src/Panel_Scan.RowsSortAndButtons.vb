' Handles the five-row scan list of the Panel_Scan form, along with its sort header buttons, the
' material bar and two action buttons. Each row is made of labels whose names end in the row digit
' 1 to 5. A click adds that digit to the SB_Objects scroll value to pick the scan that
' ScanSelectedID holds, hover moves one shared highlight, and the wheel or scrollbar shifts the
' window and redraws through Show_Scans. The sort buttons keep exactly one Sort_* flag set,
' together with Sort_Dir, before they call Update_Scans. The EDSM button runs Read_EDSM_Data in
' the background and polls the shared RetCode until it reports an end state.
Imports System.Threading
Imports Microsoft.VisualBasic.FileIO
Imports Newtonsoft.Json.Linq
Imports System.Management
Imports System
Imports System.Data.SQLite
Imports System.Math
Partial Public Class Panel_Scan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A two-dimensional table of scans. Row ScanSelectedID - 1 is the selected scan; column 1 is
    ''' passed to the camera as ShotID, column 3 is compared with "PLANET", and column 7 becomes
    ''' CameraObject.
    ''' </summary>
    Public Ar_FTRScans As Object
    Private CL_Connected As String

    ''' <summary>
    ''' Draws a stacked horizontal bar, one coloured segment per element named in ArItem, scaled
    ''' against Element0's width. Controls named Element1 up to Element{AzElements} must exist, or
    ''' vElement(0) fails. The colour table fills indexes 0 to 26, so AzElements must be at least
    ''' 26.
    ''' </summary>
    Public Sub Create_MaterialBar(ArItem)
        Dim MaterialColor(MD_VELRELIN_Vars.AzElements) As Color
        MaterialColor(0) = Color.Black          'Nothing
        MaterialColor(1) = Color.DarkKhaki               'Aluminium
        MaterialColor(2) = Color.SteelBlue               'Cadmium
        MaterialColor(3) = Color.LightGray               'Carbon
        MaterialColor(4) = Color.PapayaWhip               'Chromium
        MaterialColor(5) = Color.LightBlue          'Germanium
        MaterialColor(6) = Color.Gray          'Iron
        MaterialColor(7) = Color.LightCoral         'Manganese
        MaterialColor(8) = Color.PowderBlue          'Molybdenum
        MaterialColor(9) = Color.MistyRose          'Nickel
        MaterialColor(10) = Color.LightPink          'Niobium
        MaterialColor(11) = Color.LightSkyBlue         'Phosphorus
        MaterialColor(12) = Color.LightYellow          'Polonium
        MaterialColor(13) = Color.DarkRed          'Rhenium
        MaterialColor(14) = Color.LemonChiffon          'Ruthenium
        MaterialColor(15) = Color.Lavender          'Selenium
        MaterialColor(16) = Color.GreenYellow          'Sulphur
        MaterialColor(17) = Color.Yellow                 'Technetium
        MaterialColor(18) = Color.Wheat                'Tellurium
        MaterialColor(19) = Color.Thistle              'Tin
        MaterialColor(20) = Color.WhiteSmoke           'Titanium
        MaterialColor(21) = Color.Silver           'Tungsten
        MaterialColor(22) = Color.Sienna           'Vanadium
        MaterialColor(23) = Color.Salmon           'Yttrium
        MaterialColor(24) = Color.RosyBrown           'Zinc
        MaterialColor(25) = Color.Purple           'Zirconium
        MaterialColor(26) = Color.Plum           'Antimony

        ' Element0 supplies the full bar geometry: each segment takes its top and height, and its
        ' width is the 100% reference.
        Dim elementwidth As Int32 = Element0.Width
        Dim elementleft As Int32 = Element0.Left
        Element0.Visible = True
        ' The loop stops at UBound - 1, so the last entry of ArItem is never drawn.
        For i = 0 To UBound(ArItem) - 1
            For Indx = 1 To MD_VELRELIN_Vars.AzElements
                ' An entry matches an element when it contains that element's localized name from
                ' column 2. Segments are laid out left to right in the order of the entries.
                If ArItem(i).ToString.Contains(MD_VELRELIN_Vars.Ar_LANG_Elements(Indx, 2)) Then
                    ' The name prefix and the % sign are stripped before parsing, and an
                    ' unparsable value becomes 0. For example, with a 200-pixel Element0, "Iron:
                    ' 25%" gives 25, a 50-pixel segment, and the next segment starts 50 pixels
                    ' further right.
                    Dim ElementPercent As Decimal = TryCDec(Replace(Replace(ArItem(i), MD_VELRELIN_Vars.Ar_LANG_Elements(Indx, 2) & ": ", ""), "%", ""), 0)
                    Dim vElement() = Controls.Find("Element" & Indx, True)
                    vElement(0).Top = Element0.Top
                    vElement(0).Height = Element0.Height
                    vElement(0).Left = elementleft
                    vElement(0).Width = CInt((ElementPercent / 100) * elementwidth)
                    vElement(0).BackColor = MaterialColor(Indx)
                    vElement(0).Visible = True
                    ' The tooltip text comes from Ar_Elements, not from the localized table that
                    ' the matching used.
                    Panel_ToolTip.SetToolTip(vElement(0), MD_VELRELIN_Vars.Ar_Elements(Indx, 2))
                    elementleft += vElement(0).Width
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Shared click handler for every cell of every row. The last character of the control name is
    ''' the row digit, and adding the scroll offset turns it into a 1-based scan index. For example,
    ''' row 3 with SB_Objects at 10 gives ScanSelectedID 13, which is table row 12.
    ''' </summary>
    Private Sub StarSystem5_Click(sender As Object, e As EventArgs) Handles StarSystem5.Click, StarSystem4.Click, StarSystem3.Click, StarSystem2.Click, StarSystem1.Click, Land5.Click, Land4.Click, Land3.Click, Land2.Click, Land1.Click, Type5.Click, Type4.Click, Type3.Click, Type2.Click, Type1.Click, Time5.Click, Time4.Click, Time3.Click, Time2.Click, Time1.Click, ScanType5.Click, ScanType4.Click, ScanType3.Click, ScanType2.Click, ScanType1.Click, Name5.Click, Name4.Click, Name3.Click, Name2.Click, Name1.Click, Class5.Click, Class4.Click, Class3.Click, Class2.Click, Class1.Click, Back5.Click, Back4.Click, Back3.Click, Back2.Click, Back1.Click
        Dim SelectedRow As Int32 = Strings.Right(DirectCast(sender, Control).Name, 1),
            i As Int32 = SB_Objects.Value
        ScanSelectedID = SelectedRow + i
        Show_Scans()
        Show_Object()
    End Sub

    ''' <summary>
    ''' Parking the highlight at SRT_Line.Top makes sure the next MouseMove sees a changed position
    ''' and shows the highlight again.
    ''' </summary>
    Private Sub StarSystem5_MouseLeave(sender As Object, e As EventArgs) Handles StarSystem5.MouseLeave, StarSystem4.MouseLeave, StarSystem3.MouseLeave, StarSystem2.MouseLeave, StarSystem1.MouseLeave, Land5.MouseLeave, Land4.MouseLeave, Land3.MouseLeave, Land2.MouseLeave, Land1.MouseLeave, Type5.MouseLeave, Type4.MouseLeave, Type3.MouseLeave, Type2.MouseLeave, Type1.MouseLeave, Time5.MouseLeave, Time4.MouseLeave, Time3.MouseLeave, Time2.MouseLeave, Time1.MouseLeave, ScanType5.MouseLeave, ScanType4.MouseLeave, ScanType3.MouseLeave, ScanType2.MouseLeave, ScanType1.MouseLeave, Name5.MouseLeave, Name4.MouseLeave, Name3.MouseLeave, Name2.MouseLeave, Name1.MouseLeave, Class5.MouseLeave, Class4.MouseLeave, Class3.MouseLeave, Class2.MouseLeave, Class1.MouseLeave, Back5.MouseLeave, Back4.MouseLeave, Back3.MouseLeave, Back2.MouseLeave, Back1.MouseLeave
        If Scan_Highlight.Visible Then
            Scan_Highlight.Visible = False
            Scan_Highlight.Top = SRT_Line.Top
            Refresh()
        End If
    End Sub

    ''' <summary>
    ''' The highlight is moved, and the list sound played, only when the pointer enters a different
    ''' row. Movement inside the same row leaves the highlight Top unchanged, so nothing repeats.
    ''' The highlight sits 3 pixels up and left of the row's Back control.
    ''' </summary>
    Private Sub StarSystem5_MouseMove(sender As Object, e As MouseEventArgs) Handles StarSystem5.MouseMove, StarSystem4.MouseMove, StarSystem3.MouseMove, StarSystem2.MouseMove, StarSystem1.MouseMove, Land5.MouseMove, Land4.MouseMove, Land3.MouseMove, Land2.MouseMove, Land1.MouseMove, Type5.MouseMove, Type4.MouseMove, Type3.MouseMove, Type2.MouseMove, Type1.MouseMove, Time5.MouseMove, Time4.MouseMove, Time3.MouseMove, Time2.MouseMove, Time1.MouseMove, ScanType5.MouseMove, ScanType4.MouseMove, ScanType3.MouseMove, ScanType2.MouseMove, ScanType1.MouseMove, Name5.MouseMove, Name4.MouseMove, Name3.MouseMove, Name2.MouseMove, Name1.MouseMove, Class5.MouseMove, Class4.MouseMove, Class3.MouseMove, Class2.MouseMove, Class1.MouseMove, Back5.MouseMove, Back4.MouseMove, Back3.MouseMove, Back2.MouseMove, Back1.MouseMove
        Dim SelectedRow As Int32 = Strings.Right(DirectCast(sender, Control).Name, 1)
        Dim vBack() = Controls.Find("Back" & SelectedRow, True)
        If Scan_Highlight.Top <> vBack(0).Top - 3 Then
            MD_SoundFX.Play_List()
            Scan_Highlight.Top = vBack(0).Top - 3
            Scan_Highlight.Left = vBack(0).Left - 3
            Scan_Highlight.Visible = True
        End If
    End Sub

#Region "Behavior"
    Private Sub Carto_BG_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Carto_BG.MouseMove
        If Scan_Highlight.Visible Then
            Scan_Highlight.Visible = False
            Scan_Highlight.Top = SRT_Line.Top
            Refresh()
        End If
    End Sub
#End Region
#Region "BROWSE"
    ''' <summary>
    ''' Each wheel event moves the list by exactly one row, whatever its size. Delta is e.Delta /
    ''' -120, so one notch down (-120) gives 1, and it is used only in the bounds test. A step that
    ''' would pass Minimum or Maximum is dropped.
    ''' </summary>
    Private Sub Carto_BG_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles StarSystem5.MouseWheel, StarSystem4.MouseWheel, StarSystem3.MouseWheel, StarSystem2.MouseWheel, StarSystem1.MouseWheel, Land5.MouseWheel, Land4.MouseWheel, Land3.MouseWheel, Land2.MouseWheel, Land1.MouseWheel, Type5.MouseWheel, Type4.MouseWheel, Type3.MouseWheel, Type2.MouseWheel, Type1.MouseWheel, Time5.MouseWheel, Time4.MouseWheel, Time3.MouseWheel, Time2.MouseWheel, Time1.MouseWheel, ScanType5.MouseWheel, ScanType4.MouseWheel, ScanType3.MouseWheel, ScanType2.MouseWheel, ScanType1.MouseWheel, Name5.MouseWheel, Name4.MouseWheel, Name3.MouseWheel, Name2.MouseWheel, Name1.MouseWheel, Class5.MouseWheel, Class4.MouseWheel, Class3.MouseWheel, Class2.MouseWheel, Class1.MouseWheel, Carto_BG.MouseWheel, Back5.MouseWheel, Back4.MouseWheel, Back3.MouseWheel, Back2.MouseWheel, Back1.MouseWheel
        If SB_Objects.Visible Then
            Dim Delta As Int32 = e.Delta / -120,
            BeyondMin As Int64 = SB_Objects.Value
            If e.Delta < 0 Then
                If (BeyondMin + Delta) > SB_Objects.Maximum OrElse (BeyondMin + 1) > SB_Objects.Maximum Then Exit Sub
                SB_Objects.Value += 1
            End If
            If e.Delta > 0 Then
                If (BeyondMin + Delta) < SB_Objects.Minimum OrElse (BeyondMin - 1) < SB_Objects.Minimum Then Exit Sub
                SB_Objects.Value -= 1
            End If
            Show_Scans()
        End If
    End Sub

    ''' <summary>
    ''' Dragging the scrollbar only redraws the rows; the selected scan is kept.
    ''' </summary>
    Private Sub SB_Objects_Scroll(sender As Object, e As ScrollEventArgs) Handles SB_Objects.Scroll
        Show_Scans()
    End Sub
#End Region
#Region "SORT"

    ''' <summary>
    ''' Every sort button follows the same sequence: clear the other buttons, then test this
    ''' button's colour before re-highlighting it. A second click on the active column flips
    ''' Sort_Dir, and a click on a new column resets it to False. If the test came after the
    ''' highlight, every click would flip the direction.
    ''' </summary>
    Private Sub SRT_ScanType_Click(sender As Object, e As EventArgs) Handles SRT_ScanType.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_Type)

        If SRT_ScanType.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        Button_Dehighlight(SRT_ScanType)
        SRT_ScanType.BackColor = VELRELIN_Color
        SRT_ScanType.ForeColor = Color.Black

        ' Exactly one Sort_* flag is True after any sort click; Update_Scans reads them to order
        ' the rows.
        Sort_ScanType = True
        Sort_Type = False
        Sort_StarSystem = False
        Sort_Name = False
        Sort_Class = False
        Sort_Landable = False
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence as the other sort buttons; this one sorts by star system.
    ''' </summary>
    Private Sub SRT_StarSystem_Click(sender As Object, e As EventArgs) Handles SRT_StarSystem.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_ScanType)

        If SRT_StarSystem.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_StarSystem.BackColor = VELRELIN_Color
        SRT_StarSystem.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = False
        Sort_StarSystem = True
        Sort_Name = False
        Sort_Class = False
        Sort_Landable = False
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence; this one sorts by type.
    ''' </summary>
    Private Sub SRT_Type_Click(sender As Object, e As EventArgs) Handles SRT_Type.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_ScanType)

        If SRT_Type.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_Type.BackColor = VELRELIN_Color
        SRT_Type.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = True
        Sort_StarSystem = False
        Sort_Name = False
        Sort_Class = False
        Sort_Landable = False
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence; this one sorts by name.
    ''' </summary>
    Private Sub SRT_Name_Click(sender As Object, e As EventArgs) Handles SRT_Name.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_ScanType)

        If SRT_Name.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_Name.BackColor = VELRELIN_Color
        SRT_Name.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = False
        Sort_StarSystem = False
        Sort_Name = True
        Sort_Class = False
        Sort_Landable = False
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence; this one sorts by class.
    ''' </summary>
    Private Sub SRT_Class_Click(sender As Object, e As EventArgs) Handles SRT_Class.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_ScanType)

        If SRT_Class.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_Class.BackColor = VELRELIN_Color
        SRT_Class.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = False
        Sort_StarSystem = False
        Sort_Name = False
        Sort_Class = True
        Sort_Landable = False
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence; this one sorts by landable state.
    ''' </summary>
    Private Sub SRT_Landable_Click(sender As Object, e As EventArgs) Handles SRT_Landable.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Time)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_ScanType)

        If SRT_Landable.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_Landable.BackColor = VELRELIN_Color
        SRT_Landable.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = False
        Sort_StarSystem = False
        Sort_Name = False
        Sort_Class = False
        Sort_Landable = True
        Sort_Time = False
        Update_Scans()
    End Sub

    ''' <summary>
    ''' Same toggle sequence; this one sorts by time.
    ''' </summary>
    Private Sub SRT_Time_Click(sender As Object, e As EventArgs) Handles SRT_Time.Click
        MD_SoundFX.Play_Click()
        Button_Dehighlight(SRT_Class)
        Button_Dehighlight(SRT_Landable)
        Button_Dehighlight(SRT_Name)
        Button_Dehighlight(SRT_StarSystem)
        Button_Dehighlight(SRT_Type)
        Button_Dehighlight(SRT_ScanType)

        If SRT_Time.BackColor = VELRELIN_Color Then
            Sort_Dir = Not Sort_Dir
        Else
            Sort_Dir = False
        End If
        SRT_Time.BackColor = VELRELIN_Color
        SRT_Time.ForeColor = Color.Black

        Sort_ScanType = False
        Sort_Type = False
        Sort_StarSystem = False
        Sort_Name = False
        Sort_Class = False
        Sort_Landable = False
        Sort_Time = True
        Update_Scans()
    End Sub

#End Region
#Region "Buttons"
    ''' <summary>
    ''' Makes this panel, and the minimap if it is shown, fully transparent, then opens Panel_Camera
    ''' for the selected scan. ScanSelectedID must be at least 1, because the row read is
    ''' ScanSelectedID - 1.
    ''' </summary>
    Private Sub BTN_ImageData_Click(sender As Object, e As EventArgs) Handles BTN_ImageData.Click
        MD_SoundFX.Play_Click()
        Opacity = 0
        If Panel_Minimap.Visible Then Panel_Minimap.Opacity = 0
        If EveRep.Scan Then Panel_EventReporter.EventBar(CheckLang("REMOVE HUD SHIFT+ALT+CTRL+G"), 3, 0, 1000)
        ShotID = Ar_FTRScans(ScanSelectedID - 1, 1)
        CameraObject = Ar_FTRScans(ScanSelectedID - 1, 7)
        ' Stars_Add is False only for rows whose column 3 is exactly "PLANET"; every other scan
        ' type sets it True.
        If Ar_FTRScans(ScanSelectedID - 1, 3) = "PLANET" Then
            Stars_Add = False
        Else
            Stars_Add = True
        End If
        ' Tells Panel_Camera which caller opened it.
        CameraPanelUsedBy = "ScanProtocol"
        Panel_Camera.Show()
    End Sub

    Private Sub BTN_ImageData_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ImageData.MouseLeave
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_ImageData_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ImageData.MouseMove
        ' Skips restyling while the button already shows the highlight colour, since MouseMove
        ' fires on every pointer move.
        If BTN_ImageData.BackColor <> VELRELIN_Color Then Button_Highlight(DirectCast(sender, Control))
    End Sub
#End Region

    ''' <summary>
    ''' Blocks re-entry while a request is running: the DoEvents loop below keeps handling clicks,
    ''' so a second click would otherwise start a second worker.
    ''' </summary>
    Private Sub BTN_ForceEDSM_Click(sender As Object, e As EventArgs) Handles BTN_ForceEDSM.Click
        If WaitForCalc.Visible Then Exit Sub
        MD_SoundFX.Play_Click()
        SystemViewID = Current.StarID
        BTN_ForceEDSM.Text = CL_Connecting
        WaitForCalc.Visible = True
        Application.DoEvents()
        ' Read_EDSM_Data runs asynchronously through the delegate's BeginInvoke. The only channel
        ' back to this method is the shared RetCode, along with GlobalCounter and GlobalMax for
        ' progress.
        Dim WDT_Thread As Action = AddressOf Read_EDSM_Data
        WDT_Thread.BeginInvoke(Nothing, Nothing)

        ' Polls RetCode on the UI thread and pumps messages so the text updates. 1 shows
        ' connected, 2 shows progress as counter / max, 3 means done, and -1 or below means
        ' failure. RetCode has to be 0 on entry, which is why both exits reset it.
        Do Until RetCode <= -1 Or RetCode = 3
            If RetCode = 1 Then BTN_ForceEDSM.Text = CL_Connected
            If RetCode = 2 Then BTN_ForceEDSM.Text = CL_Processing & " [" & GlobalCounter & " / " & GlobalMax & "]"
            Application.DoEvents()
        Loop

        If RetCode = 3 Then
            BTN_ForceEDSM.Text = CL_Complete
            RetCode = 0
            Update_Scans()
        Else
            BTN_ForceEDSM.Text = CL_Failed
            BTN_ForceEDSM.BackColor = Color.DarkRed
            Application.DoEvents()
            Thread.Sleep(2000)
            If RetCode = -1 Then BTN_ForceEDSM.Text = CL_ServerDown
            If RetCode = -2 Then BTN_ForceEDSM.Text = CL_DataIncomplete
            Application.DoEvents()
            Thread.Sleep(2000)
            WaitForCalc.Visible = False
            RetCode = 0
        End If

        ' Both paths end here, restoring the default label and the normal button colours.
        WaitForCalc.Visible = False
        BTN_ForceEDSM.Text = CheckLang("FORCE EDSM UPDATE")
        Button_Dehighlight(BTN_ForceEDSM)
    End Sub

    Private Sub BTN_ForceEDSM_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ForceEDSM.MouseLeave
        Button_Dehighlight(DirectCast(sender, Control))
    End Sub

    Private Sub BTN_ForceEDSM_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ForceEDSM.MouseMove
        Button_Highlight(DirectCast(sender, Control))
    End Sub
End Class
