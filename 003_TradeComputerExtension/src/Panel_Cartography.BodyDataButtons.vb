' Handles clicks and hover effects on the cartography form for the body-detail buttons, the sort
' buttons, ten body pictures, the paging arrows and the forced data refresh. Clicking a body
' picture sets IDSelected from the picture's number plus ScrollID. The four detail buttons then
' use row IDSelected - 1 of Ar_SystemData to find a row of Ar_CartoBodies, and each button shows a
' different column of it in TB_PlanetData. Paging moves ScrollID in steps of 10, and each list
' change ends with Show_SystemData. The visibility of WaitForCalc works as a busy flag: it blocks
' a second refresh and freezes the refresh button's highlight while one runs.
Partial Public Class Panel_Cartography
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps exactly one of the four detail buttons highlighted. It relies on IDSelected being 1 or
    ''' more, as set by a body picture click, because the lookup uses IDSelected - 1 as a row of
    ''' Ar_SystemData.
    ''' </summary>
    Private Sub BTN_AtmosphereData_Click(sender As Object, e As EventArgs) Handles BTN_AtmosphereData.Click
        Play_Click()
        Button_Dehighlight(BTN_CompositionData)
        Button_Dehighlight(BTN_RingData)
        Button_Highlight(BTN_AtmosphereData)
        Button_Dehighlight(BTN_SignalData)

        ' Column 1 of the selected Ar_SystemData row is the Ar_CartoBodies row, and column 22 of
        ' that row supplies the text.
        TB_PlanetData.Text = Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 22)
    End Sub

    ''' <summary>
    ''' Same highlight pattern as the atmosphere button, but it shows column 19 of the body row.
    ''' </summary>
    Private Sub BTN_CompositionData_Click(sender As Object, e As EventArgs) Handles BTN_CompositionData.Click
        Play_Click()
        Button_Dehighlight(BTN_AtmosphereData)
        Button_Dehighlight(BTN_RingData)
        Button_Highlight(BTN_CompositionData)
        Button_Dehighlight(BTN_SignalData)

        TB_PlanetData.Text = Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 19)
    End Sub

    ''' <summary>
    ''' Same pattern again, reading column 20.
    ''' </summary>
    Private Sub BTN_RingData_Click(sender As Object, e As EventArgs) Handles BTN_RingData.Click
        Play_Click()
        Button_Dehighlight(BTN_CompositionData)
        Button_Dehighlight(BTN_AtmosphereData)
        Button_Highlight(BTN_RingData)
        Button_Dehighlight(BTN_SignalData)

        TB_PlanetData.Text = Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 20)
    End Sub

    ''' <summary>
    ''' Same pattern again, reading column 33.
    ''' </summary>
    Private Sub BTN_SignalData_Click(sender As Object, e As EventArgs) Handles BTN_SignalData.Click
        Play_Click()
        Button_Dehighlight(BTN_CompositionData)
        Button_Dehighlight(BTN_AtmosphereData)
        Button_Dehighlight(BTN_RingData)
        Button_Highlight(BTN_SignalData)

        TB_PlanetData.Text = Ar_CartoBodies(Ar_SystemData(IDSelected - 1, 1), 33)
    End Sub

    Private Sub SortByName_Click(sender As Object, e As EventArgs) Handles BTN_SortByName.Click

        ' This only acts when the other sort button is active (shown in VELRELIN_Color), so clicking
        ' the active one does nothing.
        If BTN_SortByDistance.BackColor = VELRELIN_Color Then
            Play_Click()
            Button_Dehighlight(BTN_SortByDistance)
            BTN_SortByName.BackColor = VELRELIN_Color
            BTN_SortByName.ForeColor = Color.Black

            Sort_SystemData()
            Show_SystemData()
        End If

    End Sub
    ''' <summary>
    ''' Mirrors SortByName_Click: it acts only while the name button is the active one, and it moves
    ''' the highlight before Sort_SystemData and Show_SystemData run.
    ''' </summary>
    Private Sub SortByDistance_Click(sender As Object, e As EventArgs) Handles BTN_SortByDistance.Click

        If BTN_SortByName.BackColor = VELRELIN_Color Then
            Play_Click()
            Button_Dehighlight(BTN_SortByName)
            BTN_SortByDistance.BackColor = VELRELIN_Color
            BTN_SortByDistance.ForeColor = Color.Black

            Sort_SystemData()
            Show_SystemData()
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all ten pictures, and the sender's name tells it which picture was
    ''' clicked.
    ''' </summary>
    Private Sub PIC_Body1_Click(sender As Object, e As EventArgs) Handles PIC_Body10.Click, PIC_Body9.Click, PIC_Body8.Click, PIC_Body7.Click, PIC_Body6.Click, PIC_Body5.Click, PIC_Body4.Click, PIC_Body3.Click, PIC_Body2.Click, PIC_Body1.Click
        Dim b As Integer

        Dim a As Control
        a = CType(sender, Control)

        ' For "PIC_Body10" the last two characters give 10. For "PIC_Body3" they are "y3", which
        ' Val reads as 0, so the next line falls back to the last character and gives 3.
        b = Val(Strings.Right(a.Name, 2))
        If (b = 0) Then
            b = Val(Strings.Right(a.Name, 1))
        End If

        Play_Click()
        ' Turns the on-screen position into a list position. For example, the third picture while
        ' ScrollID is 20 gives IDSelected 23.
        IDSelected = b + ScrollID


        Show_SystemData()

        ' Draws the frame 3 pixels larger than the picture on every side, so it sits centred
        ' around it.
        Content_Highlight.Height = a.Height + 6
        Content_Highlight.Width = a.Width + 6

        Content_Highlight.Top = a.Top - 3
        Content_Highlight.Left = a.Left - 3

        Content_Highlight.Visible = True
    End Sub

    ''' <summary>
    ''' Hides the frame and sets Left to 0 through Nothing. Panel_BodyList_MouseMove and the hover
    ''' check use that 0 as the mark for "no frame placed".
    ''' </summary>
    Private Sub PIC_Body1_MouseLeave(sender As Object, e As EventArgs) Handles PIC_Body10.MouseLeave, PIC_Body9.MouseLeave, PIC_Body8.MouseLeave, PIC_Body7.MouseLeave, PIC_Body6.MouseLeave, PIC_Body5.MouseLeave, PIC_Body4.MouseLeave, PIC_Body3.MouseLeave, PIC_Body2.MouseLeave, PIC_Body1.MouseLeave
        Content_Highlight.Visible = False
        Content_Highlight.Left = Nothing
    End Sub

    Private Sub PIC_Body1_MouseMove(sender As Object, e As MouseEventArgs) Handles PIC_Body10.MouseMove, PIC_Body9.MouseMove, PIC_Body8.MouseMove, PIC_Body7.MouseMove, PIC_Body6.MouseMove, PIC_Body5.MouseMove, PIC_Body4.MouseMove, PIC_Body3.MouseMove, PIC_Body2.MouseMove, PIC_Body1.MouseMove

        Dim a As Control
        a = CType(sender, Control)

        ' The frame is already around this picture, so the method returns early. Play_List then
        ' sounds once per picture entered, not on every mouse movement.
        If (Content_Highlight.Left = a.Left - 3) Then
            Exit Sub
        End If

        Play_List()

        Content_Highlight.Height = a.Height + 6
        Content_Highlight.Width = a.Width + 6

        Content_Highlight.Top = a.Top - 3
        Content_Highlight.Left = a.Left - 3

        Content_Highlight.Visible = True
    End Sub


    ''' <summary>
    ''' Moving over the panel's empty area removes any frame left by the pictures. The check means
    ''' this is done only once and not on every move.
    ''' </summary>
    Private Sub Panel_BodyList_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel_SystemContent.MouseMove

        If Not (Content_Highlight.Left = Nothing) Then
            Content_Highlight.Visible = False
            Content_Highlight.Left = Nothing
        End If

    End Sub

    Private Sub BTN_ScrollLeft_WD3_Click(sender As Object, e As EventArgs) Handles BTN_ScrollLeft_WD3.Click

        ' A page is 10 entries, so the method goes back only when at least one full page lies
        ' before ScrollID.
        If ScrollID < 10 Then
            Exit Sub
        End If
        Play_Click()
        ScrollID -= 10

        ' The left arrow's text changes when the first page is reached, and the right arrow's
        ' visibility is worked out again for the new page.
        If (ScrollID = 0) Then
            BTN_ScrollLeft_WD3.Text = "v"
        Else
            BTN_ScrollLeft_WD3.Text = "t"
        End If

        If ((ScrollID + 10) > AzSystemData) Then
            BTN_ScrollRight_WD3.Visible = False
        Else
            BTN_ScrollRight_WD3.Text = "u"
            BTN_ScrollRight_WD3.Visible = True
        End If

        Show_SystemData()
    End Sub

    Private Sub BTN_ScrollRight_WD3_Click(sender As Object, e As EventArgs) Handles BTN_ScrollRight_WD3.Click

        ' Steps forward only if entries exist past the next 10. With AzSystemData 25, ScrollID
        ' goes 0 to 10 to 20, and from 20 the right arrow is hidden.
        If (ScrollID + 10 >= AzSystemData) Then
            Exit Sub
        End If
        Play_Click()
        ScrollID += 10

        BTN_ScrollLeft_WD3.Text = "t"

        If ((ScrollID + 10) >= AzSystemData) Then
            BTN_ScrollRight_WD3.Visible = False
        Else
            BTN_ScrollRight_WD3.Text = "u"
            BTN_ScrollRight_WD3.Visible = True
        End If

        Show_SystemData()

    End Sub

    ''' <summary>
    ''' Hover highlight for both paging arrows is driven by the sender, so one pair of handlers
    ''' covers both.
    ''' </summary>
    Private Sub BTN_Scroll_WD3_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ScrollLeft_WD3.MouseLeave, BTN_ScrollRight_WD3.MouseLeave

        Button_Dehighlight(CType(sender, Control))

    End Sub
    Private Sub BTN_Scroll_WD3_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ScrollLeft_WD3.MouseMove, BTN_ScrollRight_WD3.MouseMove

        Button_Highlight(CType(sender, Control))

    End Sub


    Private Sub BTN_ForceEDSM_Click(sender As Object, e As EventArgs) Handles BTN_ForceEDSM.Click

        ' Ignores the click while a refresh is already running or when Player.Offline is set.
        If WaitForCalc.Visible = True Or Player.Offline = True Then
            Exit Sub
        End If
        Play_Click()

        If ExplorationView.Visible = True Then
            SystemViewID = EX_SystemViewID
        End If

        BTN_ForceEDSM.Text = CL_Connecting
        WaitForCalc.Visible = True

        ' Pumps messages so the new button text and WaitForCalc appear before Read_EDSM_Data
        ' starts.
        Application.DoEvents()

        Read_EDSM_Data()

        ' Polls RetCode while keeping the form responsive. Code 1 and code 2 update the button
        ' text, and the loop ends on 3 or on any negative value.
        Do While RetCode > -1 And Not RetCode = 3

            If RetCode = 1 Then
                BTN_ForceEDSM.Text = CL_Connected
            End If
            If RetCode = 2 Then
                BTN_ForceEDSM.Text = CL_Processing & " [" & GlobalCounter & " / " & GlobalMax & "]"
            End If

            Application.DoEvents()
        Loop

        If RetCode = 3 Then
            BTN_ForceEDSM.Text = CL_Complete
            RetCode = 0

            ' Saving is set while SSV runs. The loop below keeps pumping messages until
            ' WaitForCalc is hidden again, and only then is the system data rebuilt, sorted and
            ' shown.
            Saving = True
            SSV.Start()

            Do While WaitForCalc.Visible = True
                Application.DoEvents()
            Loop

            Saving = False

            Create_Systemdata(SystemViewID)
            Sort_SystemData()
            Show_SystemData()
        Else
            BTN_ForceEDSM.Text = CL_Failed
            BTN_ForceEDSM.BackColor = Color.DarkRed

            Application.DoEvents()
            ' Each DoEvents lets the new text paint before Thread.Sleep freezes the UI for two
            ' seconds. Code -1 and code -2 then get their own message.
            Threading.Thread.Sleep(2000)

            If RetCode = -1 Then
                BTN_ForceEDSM.Text = CL_ServerDown
            End If
            If RetCode = -2 Then
                BTN_ForceEDSM.Text = CL_DataIncomplete
            End If

            Application.DoEvents()
            Threading.Thread.Sleep(2000)

            ' Hides WaitForCalc, which clears the busy flag, and resets RetCode to 0 so that no
            ' old code stays in place for the next refresh.
            WaitForCalc.Visible = False

            RetCode = 0
        End If

        ' Both outcomes end by restoring the button's label and normal look.
        BTN_ForceEDSM.Text = CheckLang("FORCE EDSM UPDATE")
        Button_Dehighlight(BTN_ForceEDSM)
    End Sub

    ''' <summary>
    ''' While WaitForCalc is visible, hover events leave the button's status look as it is.
    ''' </summary>
    Private Sub BTN_ForceEDSM_MouseLeave(sender As Object, e As EventArgs) Handles BTN_ForceEDSM.MouseLeave
        If WaitForCalc.Visible = True Then
            Exit Sub
        End If
        Button_Dehighlight(CType(sender, Control))

    End Sub

    Private Sub BTN_ForceEDSM_MouseMove(sender As Object, e As MouseEventArgs) Handles BTN_ForceEDSM.MouseMove
        If WaitForCalc.Visible = True Then
            Exit Sub
        End If
        Button_Highlight(CType(sender, Control))
    End Sub


End Class
