' Keeps a movable scan-log window. On load it localises its labels and builds a DataTable of scans
' once. Update_Scans appends the pending star and body scans from the shared StarScans and
' BodyScans lists, sorts them by whichever column flag is set, and copies the sorted rows into
' Ar_FTRScans. Show_Scans then paints a five-row window of that array at the offset given by the
' SB_Objects scrollbar, and highlights the row whose 1-based sorted position is ScanSelectedID.
' The window's position and opacity are kept in row 6 of Ar_DBPanel, and 6 is also the number
' handed to the shared control panel as CTRPN.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports Newtonsoft.Json
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports Newtonsoft.Json.Linq

Partial Public Class Panel_Scan
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws a one-pixel solid border in VELRELIN_Color around the client area of Carto_BG each
    ''' time it repaints.
    ''' </summary>
    Private Sub Panel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Carto_BG.Paint
        ControlPaint.DrawBorder(e.Graphics, CType(sender, Control).ClientRectangle, VELRELIN_Color, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Panel_Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The owner follows the active main UI, so this window stays tied to whichever main window
        ' is in use.
        If ClassicUI Then
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If

        Setup_Panel(Me, 6, False, 0)
        ChangeColor(Me)

        ' Clears the zoom, opacity and font flags each time the form loads.
        CHK_Zoom = False
        CHK_Opa = False
        CHK_Font = False

        'Variable allocation
        CL_Connecting = CheckLang("CONNECTING")
        CL_Connected = CheckLang("CONNECTED")
        CL_Processing = CheckLang("PROCESSING")
        CL_Complete = CheckLang("COMPLETE")
        CL_Failed = CheckLang("FAILED")
        CL_ServerDown = CheckLang("SERVER DOWN")
        CL_DataIncomplete = CheckLang("DATA INCOMPLETE")

        Init_Panel()

    End Sub

    Sub Init_Panel()

        ' Double buffering lets the many label colour and text changes in Show_Scans repaint
        ' without flicker.
        Me.DoubleBuffered = True

        CL_Star = CheckLang("STAR")
        CL_Planet = CheckLang("PLANET")
        CL_Sol = CheckLang("SOL")
        CL_Days = CheckLang("DAYS")

        ' All detail views start hidden until an object is selected and shown.
        Panel_BodyData.Visible = False
        Panel_StarData.Visible = False
        PIC_Object.Visible = False
        TXT_ImageMissing.Visible = False
        BTN_ImageData.Visible = False

        Scan_Highlight.Visible = False

        SRT_Time.BackColor = VELRELIN_Color
        SRT_Time.ForeColor = Color.Black

        ' The default sort is the Time column ascending (Sort_Dir False means ASC in
        ' Update_Scans), and SRT_Time is coloured to match.
        Sort_Time = True
        Sort_Dir = False

        Panel_Info.Text = CheckLang("SCAN PROTOCOL")
        BTN_Control.Text = CL_Control
        BTN_Hide.Text = CL_Hide

        Panel_Info.BackColor = VELRELIN_Color

        '----- Language Localisation

        TXT_ImageMissing.Text = CheckLang("IMAGE DATA MISSING")

        SRT_Class.Text = CL_Class
        SRT_Time.Text = CheckLang("TIME")
        SRT_Landable.Text = CL_Landable
        SRT_Name.Text = CheckLang("NAME")
        SRT_ScanType.Text = CheckLang("SCAN") & " " & CL_Type

        SRT_StarSystem.Text = CheckLang("STAR SYSTEM")
        SRT_Type.Text = CL_Type

        TXT_StarClass.Text = CL_StarClass
        TXT_StarMass.Text = CheckLang("SOLAR MASS")
        TXT_StarRadius.Text = CheckLang("SOLAR RADIUS")
        TXT_StarMag.Text = CheckLang("ABS. MAGNITUDE")
        TXT_StarOrbit.Text = CheckLang("ORBIT PEROID")
        TXT_StarRotation.Text = CheckLang("ROTATION PERIOD")
        TXT_StarTemp.Text = CheckLang("SURFACE TEMPERATURE")
        TXT_StarAge.Text = CheckLang("STAR AGE")
        TXT_StarRingData.Text = CheckLang("RINGS")
        TXT_StarDistanceLS.Text = CheckLang("ARRIVAL POINT")

        TXT_BodyClass.Text = CL_BodyClass
        TXT_BodyMass.Text = CheckLang("PLANET MASS")
        TXT_BodyRadius.Text = CheckLang("PLANET RADIUS")

        ' Body labels reuse texts already set on the star labels, so those star labels must be
        ' filled first.
        TXT_BodyLandable.Text = SRT_Landable.Text
        TXT_BodyOrbit.Text = TXT_StarOrbit.Text
        TXT_BodyRotation.Text = TXT_StarRotation.Text
        TXT_BodyTemp.Text = TXT_StarTemp.Text
        TXT_BodyGravity.Text = CheckLang("GRAVITY")
        TXT_BodyDistancsLS.Text = TXT_StarDistanceLS.Text
        TXT_BodyRingData.Text = TXT_StarRingData.Text
        TXT_BodyTerraform.Text = CheckLang("TERRAFORM STATE")
        TXT_Atmosphere.Text = CheckLang("ATMOSPHERE")
        TXT_BodyPressure.Text = CheckLang("PRESSURE")
        TXT_BodyTidal.Text = CheckLang("TIDAL LOCK")
        TXT_BodyVolcanism.Text = CheckLang("VOLCANISM")
        TXT_Composition.Text = CheckLang("COMPOSITION")

        'Build Data Table || SPEED OPTI ||

        ' Built once: Load runs after Update_Scans may already have filled it.
        If IsNothing(Scan_Table) Then
            ' The columns are added in the order Update_Scans relies on: it adds rows by position
            ' and reads them back as Row.Item(0) to Row.Item(7).
            Scan_Table = New DataTable

            Scan_Table.Columns.Add("Index", GetType(Integer))
            Scan_Table.Columns.Add("ScanType", GetType(String))
            Scan_Table.Columns.Add("ObjectType", GetType(String))
            Scan_Table.Columns.Add("StarSystem", GetType(String))
            Scan_Table.Columns.Add("Landable", GetType(Boolean))
            Scan_Table.Columns.Add("Time", GetType(String))
            Scan_Table.Columns.Add("ObjectName", GetType(String))
            Scan_Table.Columns.Add("ObjectClass", GetType(String))
        End If

        '--- Tooltip
        Panel_ToolTip.AutomaticDelay = 100
        Panel_ToolTip.AutoPopDelay = 5000
        Panel_ToolTip.SetToolTip(Panel_Info, CheckLang("CLICK AND HOLD TO MOVE PANEL"))

        ' Update_Scans checks this flag and runs Init_Panel itself when it is still False, so
        ' Scan_Table exists before rows are added.
        PanelState.Scan_Loaded = True

    End Sub

    '------ Panel Visibility Check

    Private Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' These calls run on every visibility change, both showing and hiding.
        ChkEliteProcess()
        ED_Activate()

        If Visible = True Then
            PanelOpen = True

            ' In auto-camera mode, when no nav scan, hotkey or auto scan caused the show, the form
            ' becomes visible but fully transparent; otherwise it plays the open effect and takes
            ' its stored opacity.
            If Auto_Cam = True And Current.NavScan = False And HotKeystroke = False And Current.AutoScan = False Then
                Opacity = 0
            Else
                Open_Click()
                ' The stored opacity is a percentage, so a stored 85 becomes an Opacity of 0.85.
                Opacity = Ar_DBPanel(6, 6) / 100
            End If

            WaitForCalc.Visible = False

        End If

    End Sub

    '------- Panel Drag
    Private Sub Panel_info_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseDown
        ' Records the cursor's offset from the form's top-left corner, so that MouseMove keeps
        ' that offset and the form moves without jumping to the cursor.
        drag = True
        MouseX = Cursor.Position.X - Left
        MouseY = Cursor.Position.Y - Top
    End Sub

    Private Sub Panel_info_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseMove
        If drag = True Then
            Top = Cursor.Position.Y - MouseY
            Left = Cursor.Position.X - MouseX
        End If
    End Sub


    Private Sub Panel_info_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseUp

        If drag = True Then
            drag = False

            ' Unless free placement is on, SetPanelBounds runs before the position is read, so the
            ' values stored are the adjusted ones.
            If FreePanelPos = False Then
                SetPanelBounds(MonitorID, False)
            End If

            ' Columns 3 and 4 of row 6 hold this panel's Left and Top, and DB_Panels_ModEntry is
            ' called right after they are written.
            Ar_DBPanel(6, 3) = Me.Left
            Ar_DBPanel(6, 4) = Me.Top

            DB_Panels_ModEntry()

            ' An open control panel gets the new X and Y so its fields match the dragged position.
            If Panel_Cont.Visible = True Then

                Panel_Cont.ValueX.Text = Me.Left
                Panel_Cont.ValueY.Text = Me.Top

            End If

        End If

    End Sub

    '------- Close Button

    Private Sub BTN_Hide_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Hide.Click
        '------ Main Close Routine

        If Panel_Cont.Visible = True Then
            ' The control panel's values are saved only if it is open for this panel; its title is
            ' compared with this panel's title plus the control suffix.
            If Panel_Cont.Panel_info.Text = (Panel_Info.Text & " " & CL_Control) Then
                Panel_Cont.Save_Values()
            End If
        End If

        ED_Activate()
        PanelOpen = False
        Close_Click()
        Me.Hide()
    End Sub

    '------ Control Button

    Private Sub BTN_Control_Click(sender As System.Object, e As System.EventArgs) Handles BTN_Control.Click

        If Panel_Cont.Visible = False Then
            Play_Click()
            CTRPanel = Me
            ' The number 6 matches this panel's row in Ar_DBPanel. Together with CTRPanel and
            ' CTRString it tells the shared control panel which window it edits.
            CTRPN = 6
            CTRString = Panel_Info.Text
            Panel_Cont.Show()
        End If

    End Sub

    ''' <summary>
    ''' Turns the pending scan lists into table rows, re-sorts them, keeps the user's selection on
    ''' the same row, and then redraws the list and the object view.
    ''' </summary>
    Sub Update_Scans()

        Dim Str_Order As String = ""
        Dim tmp_Scans As DataTable
        Dim Sel_Row As DataRow = Nothing

        ' Update_Scans can run before the form has loaded, so the table and labels are built here
        ' on demand.
        If PanelState.Scan_Loaded = False Then
            Init_Panel()
        End If

        ' The selection is kept as its row, since new rows and a new sort move its position.
        If ScanSelectedID > 0 And ScanSelectedID <= Scan_Table.DefaultView.Count Then Sel_Row = Scan_Table.DefaultView(ScanSelectedID - 1).Row

        If Not IsNothing(StarScans) Then

            For i = 0 To StarScans.Count - 1

                Dim ShotIndex = StarScans.Item(i)

                If Not IsNothing(Scan_Table) Then
                    ' Star rows are never landable. Their system name is found through the system
                    ' index held in Ar_CartoStars column 1, and Time is the UTC clock when the row
                    ' is added, not when the scan happened.
                    Scan_Table.Rows.Add(ShotIndex, CheckLang(StarScanType.Item(i)), CL_Star, Ar_DBStars(Ar_CartoStars(ShotIndex, 1), 2), False, DateTime.UtcNow.ToString("HH:mm:ss"), Ar_CartoStars(ShotIndex, 2), Ar_CartoStars(ShotIndex, 4))
                End If

                If Current.AutoScan Then
                    ' With auto scan on, only stars whose column 3 is 0 take the selection and
                    ' ShotID. Otherwise every star scan does, so the last one in the batch wins.
                    If Ar_CartoStars(ShotIndex, 3) = 0 Then
                        ' The row just added, the newest qualifying scan, becomes the selection.
                        Sel_Row = Scan_Table.Rows(Scan_Table.Rows.Count - 1)
                        ShotID = StarScans.Item(i)
                    End If
                Else
                    Sel_Row = Scan_Table.Rows(Scan_Table.Rows.Count - 1)
                    ShotID = StarScans.Item(i)
                End If

            Next

        End If

        If Not IsNothing(BodyScans) Then

            For i As Integer = 0 To BodyScans.Count - 1

                Dim ShotIndex = BodyScans.Item(i)

                If Not IsNothing(Scan_Table) Then
                    ' Body rows take their landable flag from Ar_CartoBodies column 15, and their
                    ' name and class from columns 3 and 7.
                    Scan_Table.Rows.Add(ShotIndex, CheckLang(BodyScanType.Item(i)), CL_Planet, Ar_DBStars(Ar_CartoBodies(ShotIndex, 1), 2), Ar_CartoBodies(ShotIndex, 15), DateTime.UtcNow.ToString("HH:mm:ss"), Ar_CartoBodies(ShotIndex, 3), Ar_CartoBodies(ShotIndex, 7))
                End If

                If Not Current.AutoScan Then
                    ' Column 0 holds the ShotIndex that was just added, so ShotID ends as the last
                    ' body in the batch. Unlike the star branch, the selected row is left as it
                    ' was.
                    ShotID = Scan_Table.Rows(Scan_Table.Rows.Count - 1)(0)
                End If

            Next

        End If

        ' The pending lists are emptied once they are copied, so the next call does not add the
        ' same scans again.
        StarScans.Clear()
        StarScanType.Clear()
        BodyScans.Clear()
        BodyScanType.Clear()

        ' Five rows are shown at once, so the scrollbar range is the row count minus five. With 12
        ' rows the maximum is 7, and that shows rows 8 to 12.
        If Scan_Table.Rows.Count > 5 Then
            SB_Objects.Maximum = Scan_Table.Rows.Count - 5
        Else
            SB_Objects.Maximum = 0
        End If

        '--- Sorter toggle switch

        If Sort_Class = True Then
            If Sort_Dir = True Then
                Str_Order = "ObjectClass DESC"
            Else
                Str_Order = "ObjectClass ASC"
            End If
        End If

        ' The flags are tested in order and each true one overwrites Str_Order, so if several are
        ' set the last one tested wins. With none set the order string stays empty and the view
        ' keeps insertion order.
        If Sort_Time = True Then
            If Sort_Dir = True Then
                ' Time is stored as zero-padded 24-hour text, so the sort is a text comparison
                ' that matches clock order within one day.
                Str_Order = "Time DESC"
            Else
                Str_Order = "Time ASC"
            End If
        End If

        If Sort_Landable = True Then
            If Sort_Dir = True Then
                Str_Order = "Landable DESC"
            Else
                Str_Order = "Landable ASC"
            End If
        End If

        If Sort_Name = True Then
            If Sort_Dir = True Then
                Str_Order = "ObjectName DESC"
            Else
                Str_Order = "ObjectName ASC"
            End If
        End If

        If Sort_ScanType = True Then
            If Sort_Dir = True Then
                Str_Order = "ScanType DESC"
            Else
                Str_Order = "ScanType ASC"
            End If
        End If

        If Sort_StarSystem = True Then
            If Sort_Dir = True Then
                Str_Order = "StarSystem DESC"
            Else
                Str_Order = "StarSystem ASC"
            End If
        End If

        If Sort_Type = True Then
            If Sort_Dir = True Then
                Str_Order = "ObjectType DESC"
            Else
                Str_Order = "ObjectType ASC"
            End If
        End If

        With Scan_Table.DefaultView
            ' The saved row is found again in the sorted view and its new 1-based position becomes
            ' ScanSelectedID. If no row was saved, ScanSelectedID is left unchanged.
            .Sort = Str_Order
            ' ScanSelectedID is the selected row's 1-based position in the sorted view.
            For v As Integer = 0 To .Count - 1
                If .Item(v).Row Is Sel_Row Then ScanSelectedID = v + 1
            Next
            ' ToTable takes a copy of the rows in sorted order, which the loop below reads as its
            ' sequence.
            tmp_Scans = .ToTable
        End With

        '------------- FILTER

        Dim FTRIndex As Integer = 0

        AzFTRScans = tmp_Scans.Rows.Count

        ' The array is indexed from 0 by sorted position. Columns 1 to 8 hold table columns 0 to
        ' 7, and column 0 is left unfilled.
        ReDim Ar_FTRScans(AzFTRScans, 8)

        For Each Row As DataRow In tmp_Scans.Rows

            Ar_FTRScans(FTRIndex, 1) = CInt(Row.Item(0))
            Ar_FTRScans(FTRIndex, 2) = Row.Item(1)
            Ar_FTRScans(FTRIndex, 3) = Row.Item(2)
            Ar_FTRScans(FTRIndex, 4) = Row.Item(3)
            Ar_FTRScans(FTRIndex, 5) = CBool(Row.Item(4))
            Ar_FTRScans(FTRIndex, 6) = Row.Item(5)
            Ar_FTRScans(FTRIndex, 7) = Row.Item(6)
            Ar_FTRScans(FTRIndex, 8) = Row.Item(7)

            FTRIndex += 1

        Next

        ' Show_Scans reads Ar_FTRScans and AzFTRScans, so it has to run after they are rebuilt
        ' above.
        Show_Scans()

        Show_Object()
        Me.Refresh()

        ED_Activate()

    End Sub

    ''' <summary>
    ''' Fills the five fixed display slots from Ar_FTRScans, starting at the scrollbar position.
    ''' </summary>
    Sub Show_Scans()
        '----- Focused Update Routine for Scans
        Dim MSG_Back As String = "Back"
        Dim MSG_ScanType As String = "ScanType"
        Dim MSG_StarSystem As String = "StarSystem"
        Dim MSG_Type As String = "Type"
        Dim MSG_Name As String = "Name"
        Dim MSG_Class As String = "Class"
        Dim MSG_Land As String = "Land"
        Dim MSG_Time As String = "Time"

        Dim CNT As Integer
        ' The scrollbar value is the number of sorted rows scrolled past.
        Dim ROW As Integer = SB_Objects.Value

        ' CNT is the 1-based data position and CNT - ROW is the slot from 1 to 5. With ROW = 3,
        ' data positions 4 to 8 fill slots 1 to 5, and slot 1 reads Ar_FTRScans(3, ...).
        For CNT = 1 + ROW To 5 + ROW

            ' Each slot's controls are found by name (for example Back1 or Time3) anywhere in the
            ' form's tree, and element 0 is used, so each name must exist.
            Dim OB1() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Back & CNT - ROW, True)
            Dim OB2() As System.Windows.Forms.Control = Me.Controls.Find(MSG_ScanType & CNT - ROW, True)
            Dim OB3() As System.Windows.Forms.Control = Me.Controls.Find(MSG_StarSystem & CNT - ROW, True)
            Dim OB4() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Type & CNT - ROW, True)
            Dim OB5() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Name & CNT - ROW, True)
            Dim OB6() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Class & CNT - ROW, True)
            Dim OB7() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Land & CNT - ROW, True)
            Dim OB8() As System.Windows.Forms.Control = Me.Controls.Find(MSG_Time & CNT - ROW, True)

            ' Slots past the last scan are hidden rather than cleared, so a short list leaves the
            ' lower slots empty.
            If CNT <= AzFTRScans Then

                OB1(0).BackColor = VELRELIN_Color_Dark
                OB1(0).Visible = True

                OB2(0).BackColor = VELRELIN_Color_Dark
                OB2(0).ForeColor = Color.White
                OB2(0).Text = Ar_FTRScans(CNT - 1, 2).ToString
                OB2(0).Visible = True

                OB3(0).BackColor = VELRELIN_Color_Dark
                OB3(0).ForeColor = Color.White
                OB3(0).Text = Ar_FTRScans(CNT - 1, 4).ToString
                OB3(0).Visible = True

                OB4(0).BackColor = VELRELIN_Color_Dark
                OB4(0).ForeColor = Color.White
                OB4(0).Text = Ar_FTRScans(CNT - 1, 3).ToString
                OB4(0).Visible = True

                OB5(0).BackColor = VELRELIN_Color_Dark
                OB5(0).ForeColor = Color.White
                OB5(0).Text = Ar_FTRScans(CNT - 1, 7).ToString
                OB5(0).Visible = True

                OB6(0).BackColor = VELRELIN_Color_Dark
                OB6(0).ForeColor = Color.White
                OB6(0).Text = Ar_FTRScans(CNT - 1, 8).ToString
                OB6(0).Visible = True

                OB7(0).BackColor = VELRELIN_Color_Dark
                OB7(0).ForeColor = Color.White

                ' The landable column is shown as the localised yes or no text, not as the raw
                ' Boolean.
                If CBool(Ar_FTRScans(CNT - 1, 5)) Then
                    OB7(0).Text = CL_Yes
                Else
                    OB7(0).Text = CL_No
                End If

                OB7(0).Visible = True

                OB8(0).BackColor = VELRELIN_Color_Dark
                OB8(0).ForeColor = Color.White
                OB8(0).Text = Ar_FTRScans(CNT - 1, 6).ToString
                OB8(0).Visible = True

                ' The selection is compared by data position, so the highlight moves with
                ' scrolling and only appears when the selected row is within the five slots.
                If CNT = ScanSelectedID Then

                    OB1(0).BackColor = VELRELIN_Color

                    OB2(0).BackColor = VELRELIN_Color
                    OB2(0).ForeColor = Color.Black

                    OB3(0).BackColor = VELRELIN_Color
                    OB3(0).ForeColor = Color.Black

                    OB4(0).BackColor = VELRELIN_Color
                    OB4(0).ForeColor = Color.Black

                    OB5(0).BackColor = VELRELIN_Color
                    OB5(0).ForeColor = Color.Black

                    OB6(0).BackColor = VELRELIN_Color
                    OB6(0).ForeColor = Color.Black

                    OB7(0).BackColor = VELRELIN_Color
                    OB7(0).ForeColor = Color.Black

                    OB8(0).BackColor = VELRELIN_Color
                    OB8(0).ForeColor = Color.Black

                End If

            Else

                OB1(0).Visible = False
                OB2(0).Visible = False
                OB3(0).Visible = False
                OB4(0).Visible = False
                OB5(0).Visible = False
                OB6(0).Visible = False
                OB7(0).Visible = False
                OB8(0).Visible = False

            End If

        Next

        ' The form is refreshed at once so the relabelled slots appear together.
        Me.Refresh()

    End Sub

End Class
