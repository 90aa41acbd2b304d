' Lets the user adjust one on-screen panel's opacity, size, font size and X/Y position. The values
' live in row CTRPN of Ar_DBPanel, and the panel form itself is held in CTRPanel; these, with
' CTRString, must be set before this form is shown. Showing the form copies the row into clickable
' labels. Clicking a label overlays the shared TB_Data editor, and pressing Enter clamps the
' number, applies it live through Setup_Panel and, for panel 1, rebuilds the main HUD layout.
' Save_Values writes the labels back, calls DB_Panels_ModEntry, restores the main UI and clears
' CTRPanel, CTRPN and CTRString before hiding, and closing the form saves as well.
Imports System.Windows.Forms.ControlPaint
Imports System.Windows.Forms.ButtonBorderStyle
Imports System.Drawing.Color
Public Class Panel_Cont
    ''' <summary>
    ''' Runs once when the form loads. The form is owned by whichever main UI is active, so WinForms
    ''' keeps it above that UI. The save button and header take their captions from CL_SC and
    ''' CL_Control, and the form is then passed to md_Color_Panels.ChangeColor.
    ''' </summary>
    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If ClassicUI Then
            Owner = Panel_Classic
        Else
            Owner = Panel_MainUI
        End If

        BTN_Save.Text = CL_SC

        Panel_info.Text = CL_Control

        md_Color_Panels.ChangeColor(Me)

    End Sub

    ''' <summary>
    ''' Refills the labels from Ar_DBPanel every time the form becomes visible, not only on load,
    ''' because the same form is reused for different panels. Columns 6, 5 and 7 hold the opacity,
    ''' size and font size percentages, and columns 3 and 4 hold X and Y. A row with 80 in column 6
    ''' shows as "80 %".
    ''' </summary>
    Private Sub Panel_Control_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            Panel_info.Text = CTRString & " " & CL_Control
            Value_Opacity.Text = Ar_DBPanel(CTRPN, 6) & " %"
            Value_PanelSize.Text = Ar_DBPanel(CTRPN, 5) & " %"
            Value_FontSize.Text = Ar_DBPanel(CTRPN, 7) & " %"
            ValueX.Text = Ar_DBPanel(CTRPN, 3)
            ValueY.Text = Ar_DBPanel(CTRPN, 4)
            ' The save button stays hidden until an edit is committed with Enter, and any editor
            ' left open from the previous panel is hidden.
            BTN_Save.Visible = False
            TB_Data.Visible = False
            Open_Click()
        End If
    End Sub


    ''' <summary>
    ''' Outlines the client area with a solid border in VELRELIN_Color on every repaint; the save
    ''' button uses the same colour on hover.
    ''' </summary>
    Private Sub Panel_Cont_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, VELRELIN_Color, Solid)
    End Sub

    ''' <summary>
    ''' The form is dragged by its header. MouseDown stores the cursor's offset from the form's
    ''' corner in MouseX and MouseY; a cursor at X 500 with Left at 420 gives an offset of 80.
    ''' </summary>
    Private Sub Panel_info_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseDown
        drag = True 'Sets drag to true  
        MouseX = Cursor.Position.X - Me.Left 'Sets MouseX 
        MouseY = Cursor.Position.Y - Me.Top 'Sets MouseY 
    End Sub

    ''' <summary>
    ''' While drag is set, each move places the form so that the stored offset is kept, which leaves
    ''' the grabbed point under the cursor.
    ''' </summary>
    Private Sub Panel_info_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseMove
        If drag Then 'If it's dragging... 
            Me.Top = Cursor.Position.Y - MouseY 'Sets the new Y position of the form 
            Me.Left = Cursor.Position.X - MouseX 'Sets the new X position of the form 
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag; until this runs, any movement over the header keeps moving the form.
    ''' </summary>
    Private Sub Panel_info_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel_info.MouseUp
        drag = False
    End Sub

    ''' <summary>
    ''' Commits the edited values and ends the editing session. The percentages are parsed back from
    ''' the label text by stripping " %", so "120 %" gives 120. Convert.ToInt16 throws on text that
    ''' is not an integer; the code here always writes these labels as a number followed by " %". X
    ''' and Y are taken from CTRPanel's current Left and Top, not from the labels.
    ''' </summary>
    Sub Save_Values()
        Dim PanelZoom, PanelOpacity As Integer, PanelFontSize As Short
        PanelZoom = Convert.ToInt16(Replace(Value_PanelSize.Text, " %", ""))
        PanelOpacity = Convert.ToInt16(Replace(Value_Opacity.Text, " %", ""))
        PanelFontSize = Convert.ToInt16(Replace(Value_FontSize.Text, " %", ""))
        Ar_DBPanel(CTRPN, 3) = CTRPanel.Left
        Ar_DBPanel(CTRPN, 4) = CTRPanel.Top
        Ar_DBPanel(CTRPN, 5) = PanelZoom
        Ar_DBPanel(CTRPN, 6) = PanelOpacity
        Ar_DBPanel(CTRPN, 7) = PanelFontSize

        ' Panels 5, 10 and 11 each have a second row (19, 18 and 17), which receives an identical
        ' copy of all five values.
        If CTRPN = 5 Then
            Ar_DBPanel(19, 3) = CTRPanel.Left
            Ar_DBPanel(19, 4) = CTRPanel.Top
            Ar_DBPanel(19, 5) = PanelZoom
            Ar_DBPanel(19, 6) = PanelOpacity
            Ar_DBPanel(19, 7) = PanelFontSize
        End If
        If CTRPN = 10 Then
            Ar_DBPanel(18, 3) = CTRPanel.Left
            Ar_DBPanel(18, 4) = CTRPanel.Top
            Ar_DBPanel(18, 5) = PanelZoom
            Ar_DBPanel(18, 6) = PanelOpacity
            Ar_DBPanel(18, 7) = PanelFontSize
        End If
        If CTRPN = 11 Then
            Ar_DBPanel(17, 3) = CTRPanel.Left
            Ar_DBPanel(17, 4) = CTRPanel.Top
            Ar_DBPanel(17, 5) = PanelZoom
            Ar_DBPanel(17, 6) = PanelOpacity
            Ar_DBPanel(17, 7) = PanelFontSize
        End If

        ' Called only after the row and any second row are filled, so it sees the complete set of
        ' new values.
        DB_Panels_ModEntry()

        ' For panel 1 the main UI's route status is rebuilt. It is hidden first and then shown
        ' again with "REDIRECTING" or "ROUTE ACTIVE". Enabled is checked after Guidance, so when
        ' both are set the text ends as "ROUTE ACTIVE".
        If ClassicUI Then
            If CTRPN = 1 Then
                Panel_Classic.TXT_Route.Visible = False
                If RouteFinderManager.Guidance Then
                    Panel_Classic.TXT_Route.Text = CheckLang("REDIRECTING")
                    Panel_Classic.TXT_Route.Visible = True
                End If
                If RouteFinderManager.Enabled Then
                    Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                    Panel_Classic.TXT_Route.Visible = True
                End If
            End If
        Else
            ' The main UI shows the same route status through BTN_Locked. The icon named by
            ' CL_Control is passed to Icon_DeHighlight, and all twelve edit boxes and the button
            ' list are hidden.
            If CTRPN = 1 Then
                Panel_MainUI.BTN_Locked.Visible = False
                Icon_DeHighlight(CL_Control)
                If RouteFinderManager.Guidance Then
                    Panel_MainUI.BTN_Locked.Text = CheckLang("REDIRECTING")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If
                If RouteFinderManager.Enabled Then
                    Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If

                Panel_MainUI.COM_Edit1_WD3.Visible = False
                Panel_MainUI.COM_Edit2_WD3.Visible = False
                Panel_MainUI.COM_Edit3_WD3.Visible = False
                Panel_MainUI.COM_Edit4_WD3.Visible = False
                Panel_MainUI.COM_Edit5_WD3.Visible = False
                Panel_MainUI.COM_Edit6_WD3.Visible = False
                Panel_MainUI.COM_Edit7_WD3.Visible = False
                Panel_MainUI.COM_Edit8_WD3.Visible = False
                Panel_MainUI.COM_Edit9_WD3.Visible = False
                Panel_MainUI.COM_Edit10_WD3.Visible = False
                Panel_MainUI.COM_Edit11_WD3.Visible = False
                Panel_MainUI.COM_Edit12_WD3.Visible = False
                Panel_MainUI.LB_Buttons.Visible = False
                ' Each command button gets back the visibility recorded in its matching
                ' BTN1Visible to BTN12Visible flag rather than simply being shown, so buttons that
                ' were hidden before stay hidden.
                Panel_MainUI.BTN_Command1.Visible = Panel_MainUI.BTN1Visible
                Panel_MainUI.BTN_Command2.Visible = Panel_MainUI.BTN2Visible
                Panel_MainUI.BTN_Command3.Visible = Panel_MainUI.BTN3Visible
                Panel_MainUI.BTN_Command4.Visible = Panel_MainUI.BTN4Visible
                Panel_MainUI.BTN_Command5.Visible = Panel_MainUI.BTN5Visible
                Panel_MainUI.BTN_Command6.Visible = Panel_MainUI.BTN6Visible
                Panel_MainUI.BTN_Command7.Visible = Panel_MainUI.BTN7Visible
                Panel_MainUI.BTN_Command8.Visible = Panel_MainUI.BTN8Visible
                Panel_MainUI.BTN_Command9.Visible = Panel_MainUI.BTN9Visible
                Panel_MainUI.BTN_Command10.Visible = Panel_MainUI.BTN10Visible
                Panel_MainUI.BTN_Command11.Visible = Panel_MainUI.BTN11Visible
                Panel_MainUI.BTN_Command12.Visible = Panel_MainUI.BTN12Visible
            End If
        End If
        ' UIActiveCheck is re-enabled only when UIButtonsRemoval is on. The event reporter's info
        ' and log are hidden only if its info is currently showing.
        If UIButtonsRemoval Then UIActiveCheck.Enabled = True
        If Panel_EventReporter.Panel_Info.Visible = True Then
            Panel_EventReporter.Panel_Info.Visible = False
            Panel_EventReporter.Event_Log.Visible = False
            Panel_EventReporter.Refresh()
        End If
        ' The session state is cleared last, because every step above still reads CTRPN.
        ' Afterwards CTRPanel is Nothing, so the caller has to set CTRPanel, CTRPN and CTRString
        ' again before showing the form.
        CHK_Opa = False
        CHK_Font = False
        CHK_Zoom = False
        CTRPanel = Nothing
        CTRPN = 0
        CTRString = Nothing
        Hide()
    End Sub

    ''' <summary>
    ''' The click sound plays before Save_Values, which ends by hiding the form.
    ''' </summary>
    Private Sub BTN_Save_Click(sender As Object, e As EventArgs) Handles BTN_Save.Click
        Call Play_Click()
        Save_Values()
    End Sub

    ''' <summary>
    ''' Hover highlight: the button turns VELRELIN_Color with black text while the pointer moves
    ''' over it, and returns to white on black when it leaves.
    ''' </summary>
    Private Sub BTN_Save_MouseLeave(sender As Object, e As EventArgs) Handles BTN_Save.MouseLeave
        BTN_Save.BackColor = Black
        BTN_Save.ForeColor = White
    End Sub

    Private Sub BTN_Save_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_Save.MouseMove
        BTN_Save.BackColor = VELRELIN_Color
        BTN_Save.ForeColor = Black
    End Sub

    ''' <summary>
    ''' Closing the form also saves. Panel 1's main UI is restored here while CTRPN still holds the
    ''' panel number. The classic UI additionally resets BTN_Control's colours. Save_Values then
    ''' writes the values, repeats the restoration and clears the session.
    ''' </summary>
    Private Sub Control_close_Click(sender As Object, e As EventArgs) Handles SSD_Location_close.Click
        Call Close_Click()

        If ClassicUI Then
            If CTRPN = 1 Then
                Panel_Classic.TXT_Route.Visible = False

                'decreasing Brightness for the Label back to original state
                Panel_Classic.BTN_Control.BackColor = Black
                Panel_Classic.BTN_Control.ForeColor = White

                If RouteFinderManager.Guidance Then
                    Panel_Classic.TXT_Route.Text = CheckLang("REDIRECTING")
                    Panel_Classic.TXT_Route.Visible = True
                End If
                If RouteFinderManager.Enabled Then
                    Panel_Classic.TXT_Route.Text = CheckLang("ROUTE ACTIVE")
                    Panel_Classic.TXT_Route.Visible = True
                End If
            End If
        Else
            If CTRPN = 1 Then
                Panel_MainUI.BTN_Locked.Visible = False
                Icon_DeHighlight(CL_Control)
                If RouteFinderManager.Guidance Then
                    Panel_MainUI.BTN_Locked.Text = CheckLang("REDIRECTING")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If
                If RouteFinderManager.Enabled Then
                    Panel_MainUI.BTN_Locked.Text = CheckLang("ROUTE ACTIVE")
                    Panel_MainUI.BTN_Locked.Visible = True
                End If

                Panel_MainUI.COM_Edit1_WD3.Visible = False
                Panel_MainUI.COM_Edit2_WD3.Visible = False
                Panel_MainUI.COM_Edit3_WD3.Visible = False
                Panel_MainUI.COM_Edit4_WD3.Visible = False
                Panel_MainUI.COM_Edit5_WD3.Visible = False
                Panel_MainUI.COM_Edit6_WD3.Visible = False
                Panel_MainUI.COM_Edit7_WD3.Visible = False
                Panel_MainUI.COM_Edit8_WD3.Visible = False
                Panel_MainUI.COM_Edit9_WD3.Visible = False
                Panel_MainUI.COM_Edit10_WD3.Visible = False
                Panel_MainUI.COM_Edit11_WD3.Visible = False
                Panel_MainUI.COM_Edit12_WD3.Visible = False
                Panel_MainUI.LB_Buttons.Visible = False
                Panel_MainUI.BTN_Command1.Visible = Panel_MainUI.BTN1Visible
                Panel_MainUI.BTN_Command2.Visible = Panel_MainUI.BTN2Visible
                Panel_MainUI.BTN_Command3.Visible = Panel_MainUI.BTN3Visible
                Panel_MainUI.BTN_Command4.Visible = Panel_MainUI.BTN4Visible
                Panel_MainUI.BTN_Command5.Visible = Panel_MainUI.BTN5Visible
                Panel_MainUI.BTN_Command6.Visible = Panel_MainUI.BTN6Visible
                Panel_MainUI.BTN_Command7.Visible = Panel_MainUI.BTN7Visible
                Panel_MainUI.BTN_Command8.Visible = Panel_MainUI.BTN8Visible
                Panel_MainUI.BTN_Command9.Visible = Panel_MainUI.BTN9Visible
                Panel_MainUI.BTN_Command10.Visible = Panel_MainUI.BTN10Visible
                Panel_MainUI.BTN_Command11.Visible = Panel_MainUI.BTN11Visible
                Panel_MainUI.BTN_Command12.Visible = Panel_MainUI.BTN12Visible
            End If
        End If

        If Panel_EventReporter.Panel_Info.Visible = True Then
            Panel_EventReporter.Panel_Info.Visible = False
            Panel_EventReporter.Event_Log.Visible = False
            Panel_EventReporter.Refresh()
        End If

        If UIButtonsRemoval Then UIActiveCheck.Enabled = True
        ' Has to stay after the blocks above, since Save_Values resets CTRPN to 0 and CTRPanel to
        ' Nothing. Save_Values already hides the form, so the Hide that follows leaves it hidden.
        Save_Values()
        Hide()
    End Sub

    ''' <summary>
    ''' Opens the single shared TB_Data editor exactly over the clicked label and preselects its
    ''' text, so typing replaces it. The editor's Top is what later tells TB_Data_KeyPress which
    ''' label is being edited. Every value label must therefore sit at a distinct Top; two labels at
    ''' the same height would both be updated.
    ''' </summary>
    Private Sub Value_Opacity_Click(sender As Object, e As EventArgs) Handles Value_Opacity.Click
        TB_Data.Top = Value_Opacity.Top
        TB_Data.Left = Value_Opacity.Left
        TB_Data.Width = Value_Opacity.Width
        TB_Data.Text = Value_Opacity.Text
        TB_Data.BringToFront()
        TB_Data.Visible = True
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Opens the editor over the panel size label; on Enter the value is clamped to 50 to 150.
    ''' </summary>
    Private Sub Value_PanelSize_Click(sender As Object, e As EventArgs) Handles Value_PanelSize.Click
        TB_Data.Top = Value_PanelSize.Top
        TB_Data.Left = Value_PanelSize.Left
        TB_Data.Width = Value_PanelSize.Width
        TB_Data.Text = Value_PanelSize.Text
        TB_Data.BringToFront()
        TB_Data.Visible = True
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Opens the editor over the font size label; the same 50 to 150 range applies.
    ''' </summary>
    Private Sub Value_FontSize_Click(sender As Object, e As EventArgs) Handles Value_FontSize.Click
        TB_Data.Top = Value_FontSize.Top
        TB_Data.Left = Value_FontSize.Left
        TB_Data.Width = Value_FontSize.Width
        TB_Data.Text = Value_FontSize.Text
        TB_Data.BringToFront()
        TB_Data.Visible = True
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Opens the editor over the X label; X is applied to CTRPanel directly and is not clamped.
    ''' </summary>
    Private Sub ValueX_Click(sender As Object, e As EventArgs) Handles ValueX.Click
        TB_Data.Top = ValueX.Top
        TB_Data.Left = ValueX.Left
        TB_Data.Width = ValueX.Width
        TB_Data.Text = ValueX.Text
        TB_Data.BringToFront()
        TB_Data.Visible = True
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Opens the editor over the Y label; Y is handled like X.
    ''' </summary>
    Private Sub ValueY_Click(sender As Object, e As EventArgs) Handles ValueY.Click
        TB_Data.Top = ValueY.Top
        TB_Data.Left = ValueY.Left
        TB_Data.Width = ValueY.Width
        TB_Data.Text = ValueY.Text
        TB_Data.BringToFront()
        TB_Data.Visible = True
        TB_Data.SelectAll()
        TB_Data.Focus()
    End Sub

    ''' <summary>
    ''' Lets only the digits 0 to 9, Backspace and Enter through. It compares character codes with
    ''' Keys values that share them: D0 is 48, D9 is 57, Back is 8 and Return is 13. Every other key
    ''' is discarded, a minus sign included, so X and Y cannot be typed negative. Each accepted key
    ''' plays the click sound, Enter included.
    ''' </summary>
    Private Sub TB_Data_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TB_Data.KeyPress
        If (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) _
            And Asc(e.KeyChar) <> Keys.Back And Asc(e.KeyChar) <> Keys.Return Then
            e.Handled = True
        End If
        If e.Handled = False Then Play_Click()
        ' Enter commits the edit. Val reads the leading number and stops at the first character
        ' that is not part of it, so pressing Enter on the untouched text "80 %" still gives 80.
        If Asc(e.KeyChar) = 13 Then

            Try
                Dim vl As Integer
                TB_Data.Visible = False
                ' Opacity is clamped to 50 to 100, so 30 becomes 50 and 120 becomes 100. The CHK
                ' flags record which percentage was just changed, one at a time, for the panel 1
                ' and zoom steps below.
                If TB_Data.Top = Value_Opacity.Top Then
                    vl = Val(TB_Data.Text)
                    If vl > 100 Then vl = 100
                    If vl < 50 Then vl = 50
                    Value_Opacity.Text = vl & " %"
                    CHK_Opa = True
                    CHK_Font = False
                    CHK_Zoom = False
                End If
                ' Panel size is clamped to 50 to 150, so 200 is stored as 150.
                If TB_Data.Top = Value_PanelSize.Top Then
                    vl = Val(TB_Data.Text)
                    If vl > 150 Then vl = 150
                    If vl < 50 Then vl = 50
                    Value_PanelSize.Text = vl & " %"
                    CHK_Opa = False
                    CHK_Font = False
                    CHK_Zoom = True
                End If
                If TB_Data.Top = Value_FontSize.Top Then
                    vl = Val(TB_Data.Text)
                    If vl > 150 Then vl = 150
                    If vl < 50 Then vl = 50
                    Value_FontSize.Text = vl & " %"
                    CHK_Opa = False
                    CHK_Font = True
                    CHK_Zoom = False
                End If
                ' X and Y move CTRPanel at once and are written straight into column 3 or 4.
                ' Percentages reach the row only through Save_Values, except for panel 1. CHK_Pos
                ' marks that a position changed.
                If TB_Data.Top = ValueX.Top Then
                    vl = Val(TB_Data.Text)
                    ValueX.Text = vl
                    CTRPanel.Left = vl
                    Ar_DBPanel(CTRPN, 3) = vl
                    CHK_Pos = True
                    CHK_Opa = False
                    CHK_Font = False
                    CHK_Zoom = False
                End If

                If TB_Data.Top = ValueY.Top Then
                    vl = Val(TB_Data.Text)
                    ValueY.Text = vl
                    CTRPanel.Top = vl
                    Ar_DBPanel(CTRPN, 4) = vl
                    CHK_Pos = True
                    CHK_Opa = False
                    CHK_Font = False
                    CHK_Zoom = False
                End If
                ' For panel 1 the chosen percentage goes into row 1 straight away. The relayout
                ' below reads Ar_DBPanel(1, 5) to (1, 7) back into the labels and sizes the GIF
                ' from column 5.
                If CTRPN = 1 Then
                    If CHK_Zoom Then Ar_DBPanel(1, 5) = vl
                    If CHK_Opa Then Ar_DBPanel(1, 6) = vl
                    If CHK_Font Then Ar_DBPanel(1, 7) = vl
                End If

                ' Nothing is applied while blocked is set. Otherwise the value divided by 100 is
                ' passed to Setup_Panel, so 120 % becomes 1.2. Panel 15 also sets up
                ' Panel_SummaryInfo as panel 26 with the same factor.
                If blocked = False Then
                    Setup_Panel(CTRPanel, CTRPN, True, vl / 100)
                    If CTRPN = 15 Then Setup_Panel(Panel_SummaryInfo, 26, True, vl / 100)
                    If CTRPN = 1 Then
                        ' After a position change, the main UI is laid out as a bottom or a top
                        ' panel depending on whether its Top lies below ScreenSize.Y +
                        ' ScreenSize.Height / 2. With Y at 0 and a height of 1080, the split is at
                        ' 540.
                        If CHK_Pos Then
                            If ClassicUI Then
                                If Panel_Classic.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                                    Store_PanelData(Panel_Classic_bottom, 1)
                                    Setup_Panel(Panel_Classic, 1, False, 0)

                                    ' The typed Y is applied to CTRPanel again after Setup_Panel,
                                    ' so the value just entered is what remains.
                                    If TB_Data.Top = ValueY.Top Then
                                        CTRPanel.Top = vl
                                    End If

                                    ' A bottom panel is pulled up so that its lower edge stays
                                    ' within ScreenSize.Height; a top panel is never left above
                                    ' Top 0.
                                    If (Panel_Classic.Top + Panel_Classic.Height) > ScreenSize.Height Then
                                        Panel_Classic.Top = ScreenSize.Height - Panel_Classic.Height
                                    End If
                                Else
                                    Store_PanelData(Panel_Classic_top, 1)
                                    Setup_Panel(Panel_Classic, 1, False, 0)
                                    If TB_Data.Top = ValueY.Top Then
                                        CTRPanel.Top = vl
                                    End If

                                    If Panel_Classic.Top < 0 Then Panel_Classic.Top = 0
                                End If

                                ' The labels are refreshed from row 1 after the layout has been
                                ' rebuilt.
                                Value_PanelSize.Text = Ar_DBPanel(1, 5) & " %"
                                Value_Opacity.Text = Ar_DBPanel(1, 6) & " %"
                                Value_FontSize.Text = Ar_DBPanel(1, 7) & " %"
                                ' In the upper half, both bottom lines are placed right under the
                                ' position display. In the lower half, the displays are stacked on
                                ' top of their bottom lines and the top lines above the displays,
                                ' so the HUD grows upward from a fixed bottom edge.
                                If CTRPanel.Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                                    Panel_Classic.POS_BottomLine.Top = Panel_Classic.Panel_PositionDisplay.Top + Panel_Classic.Panel_PositionDisplay.Height
                                    Panel_Classic.DES_BottomLine.Top = Panel_Classic.Panel_PositionDisplay.Top + Panel_Classic.Panel_PositionDisplay.Height

                                Else
                                    Panel_Classic.Panel_PositionDisplay.Top = Panel_Classic.POS_BottomLine.Top - Panel_Classic.Panel_PositionDisplay.Height
                                    Panel_Classic.Panel_DestinationDisplay.Top = Panel_Classic.DES_BottomLine.Top - Panel_Classic.Panel_DestinationDisplay.Height
                                    Panel_Classic.POS_TopLine.Top = Panel_Classic.Panel_PositionDisplay.Top - Panel_Classic.POS_TopLine.Height
                                    Panel_Classic.DES_TopLine.Top = Panel_Classic.Panel_DestinationDisplay.Top - Panel_Classic.DES_TopLine.Height
                                End If
                            Else
                                ' The same layout steps for the main UI, using Panel_MainUI_Bottom
                                ' and Panel_MainUI_top.
                                If Panel_MainUI.Top > ScreenSize.Y + ScreenSize.Height / 2 Then
                                    Store_PanelData(Panel_MainUI_Bottom, 1)
                                    Setup_Panel(Panel_MainUI, 1, False, 0)

                                    If TB_Data.Top = ValueY.Top Then
                                        CTRPanel.Top = vl
                                    End If

                                    If (Panel_MainUI.Top + Panel_MainUI.Height) > ScreenSize.Height Then
                                        Panel_MainUI.Top = ScreenSize.Height - Panel_MainUI.Height
                                    End If
                                Else
                                    Store_PanelData(Panel_MainUI_top, 1)
                                    Setup_Panel(Panel_MainUI, 1, False, 0)
                                    If TB_Data.Top = ValueY.Top Then
                                        CTRPanel.Top = vl
                                    End If

                                    If Panel_MainUI.Top < 0 Then Panel_MainUI.Top = 0
                                End If

                                Value_PanelSize.Text = Ar_DBPanel(1, 5) & " %"
                                Value_Opacity.Text = Ar_DBPanel(1, 6) & " %"
                                Value_FontSize.Text = Ar_DBPanel(1, 7) & " %"
                                If CTRPanel.Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                                    Panel_MainUI.POS_BottomLine.Top = Panel_MainUI.Panel_PositionDisplay.Top + Panel_MainUI.Panel_PositionDisplay.Height
                                    Panel_MainUI.DES_BottomLine.Top = Panel_MainUI.Panel_PositionDisplay.Top + Panel_MainUI.Panel_PositionDisplay.Height

                                Else
                                    Panel_MainUI.Panel_PositionDisplay.Top = Panel_MainUI.POS_BottomLine.Top - Panel_MainUI.Panel_PositionDisplay.Height
                                    Panel_MainUI.Panel_DestinationDisplay.Top = Panel_MainUI.DES_BottomLine.Top - Panel_MainUI.Panel_DestinationDisplay.Height
                                    Panel_MainUI.POS_TopLine.Top = Panel_MainUI.Panel_PositionDisplay.Top - Panel_MainUI.POS_TopLine.Height
                                    Panel_MainUI.DES_TopLine.Top = Panel_MainUI.Panel_DestinationDisplay.Top - Panel_MainUI.DES_TopLine.Height
                                End If
                            End If
                        Else

                            ' Without a position change, only a zoom edit resizes the HUD
                            ' displays. A nonzero HUD_Size scales both displays from the base
                            ' height, by 0.6 when negative and 1.5 when positive; a base of 40
                            ' gives 24 or 60. With HUD_Size 0 the heights are left as Setup_Panel
                            ' set them.
                            If ClassicUI Then
                                If CHK_Zoom Then
                                    ' The base height is read from the display that Setup_Panel
                                    ' has just sized from its stored height, so commits never
                                    ' compound: a stored 40 at 120 % gives 48 on every commit.
                                    HUD_BaseHeight = Panel_Classic.Panel_PositionDisplay.Height
                                    If HUD_Size <> 0 Then
                                        If HUD_Size < 0 Then
                                            Panel_Classic.Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                                            Panel_Classic.Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
                                        Else
                                            Panel_Classic.Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                                            Panel_Classic.Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5
                                        End If
                                    End If
                                    If CTRPanel.Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                                        Panel_Classic.POS_BottomLine.Top = Panel_Classic.Panel_PositionDisplay.Top + Panel_Classic.Panel_PositionDisplay.Height
                                        Panel_Classic.DES_BottomLine.Top = Panel_Classic.Panel_PositionDisplay.Top + Panel_Classic.Panel_PositionDisplay.Height
                                    Else
                                        Panel_Classic.Panel_PositionDisplay.Top = Panel_Classic.POS_BottomLine.Top - Panel_Classic.Panel_PositionDisplay.Height
                                        Panel_Classic.Panel_DestinationDisplay.Top = Panel_Classic.DES_BottomLine.Top - Panel_Classic.Panel_DestinationDisplay.Height
                                        Panel_Classic.POS_TopLine.Top = Panel_Classic.Panel_PositionDisplay.Top - Panel_Classic.POS_TopLine.Height
                                        Panel_Classic.DES_TopLine.Top = Panel_Classic.Panel_DestinationDisplay.Top - Panel_Classic.DES_TopLine.Height
                                    End If
                                End If
                            Else
                                If CHK_Zoom Then
                                    HUD_BaseHeight = Panel_MainUI.Panel_PositionDisplay.Height
                                    If HUD_Size <> 0 Then
                                        If HUD_Size < 0 Then
                                            Panel_MainUI.Panel_PositionDisplay.Height = HUD_BaseHeight * 0.6
                                            Panel_MainUI.Panel_DestinationDisplay.Height = HUD_BaseHeight * 0.6
                                        Else
                                            Panel_MainUI.Panel_PositionDisplay.Height = HUD_BaseHeight * 1.5
                                            Panel_MainUI.Panel_DestinationDisplay.Height = HUD_BaseHeight * 1.5

                                            ' For a large HUD the position GIF's width is
                                            ' multiplied by the panel 1 zoom and by 1.5, so 40 at
                                            ' 120 % becomes 72. The GIF is then made square; for a
                                            ' small HUD the square uses the unchanged width.
                                            Panel_MainUI.POS_GIF.Width *= (Ar_DBPanel(1, 5) / 100) * 1.5
                                        End If
                                        Panel_MainUI.POS_GIF.Height = Panel_MainUI.POS_GIF.Width

                                    End If
                                    If CTRPanel.Top < ScreenSize.Y + ScreenSize.Height / 2 Then
                                        Panel_MainUI.POS_BottomLine.Top = Panel_MainUI.Panel_PositionDisplay.Top + Panel_MainUI.Panel_PositionDisplay.Height
                                        Panel_MainUI.DES_BottomLine.Top = Panel_MainUI.Panel_PositionDisplay.Top + Panel_MainUI.Panel_PositionDisplay.Height
                                    Else
                                        Panel_MainUI.Panel_PositionDisplay.Top = Panel_MainUI.POS_BottomLine.Top - Panel_MainUI.Panel_PositionDisplay.Height
                                        Panel_MainUI.Panel_DestinationDisplay.Top = Panel_MainUI.DES_BottomLine.Top - Panel_MainUI.Panel_DestinationDisplay.Height
                                        Panel_MainUI.POS_TopLine.Top = Panel_MainUI.Panel_PositionDisplay.Top - Panel_MainUI.POS_TopLine.Height
                                        Panel_MainUI.DES_TopLine.Top = Panel_MainUI.Panel_DestinationDisplay.Top - Panel_MainUI.DES_TopLine.Height
                                    End If
                                End If
                            End If
                        End If

                        ' Re-applies the current HUD size by calling the UI's size handler
                        ' directly, with Nothing for sender and arguments. HUD_Size is set to 0
                        ' before the large or small handler runs, and a value of 0 selects the
                        ' medium handler.
                        If ClassicUI Then
                            If HUD_Size = 1 Then
                                HUD_Size = 0
                                Panel_Classic.HUD_Large_Click(Nothing, Nothing)
                            ElseIf HUD_Size = -1 Then
                                HUD_Size = 0
                                Panel_Classic.HUD_Small_Click(Nothing, Nothing)
                            Else
                                Panel_Classic.HUD_Medium_Click(Nothing, Nothing)
                            End If
                        Else
                            If HUD_Size = 1 Then
                                HUD_Size = 0
                                Panel_MainUI.HUD_Large_Click(Nothing, Nothing)
                            ElseIf HUD_Size = -1 Then
                                HUD_Size = 0
                                Panel_MainUI.HUD_Small_Click(Nothing, Nothing)
                            Else
                                Panel_MainUI.HUD_Medium_Click(Nothing, Nothing)
                            End If
                        End If

                        ' PositionDisplayMode is emptied, and the position and destination data
                        ' are sent to the HUD again, plus the clock when Show_Clock is set.
                        PositionDisplayMode = ""
                        Call SendPOSDataToHUD()
                        Call SendDESDataToHUD()
                        If Show_Clock Then
                            Call Display_Clock()
                        End If
                    End If
                End If
            Catch ex As Exception
                ' Any exception in the apply steps is logged through Debug_Errorlog and not
                ' rethrown, so the lines below still run.
                Debug_Errorlog(ex.ToString, "")
            End Try
            ' The X and Y labels always show columns 3 and 4 of the row after Enter, even when an
            ' exception interrupted the steps above.
            ValueX.Text = Ar_DBPanel(CTRPN, 3)
            ValueY.Text = Ar_DBPanel(CTRPN, 4)

            Refresh()
            ' Save appears only after a committed edit. Marking Enter as handled stops the TextBox
            ' from processing the key any further.
            BTN_Save.Visible = True
            e.Handled = True
        End If
    End Sub
End Class
