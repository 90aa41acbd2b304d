''' <summary>
''' Shows incoming event messages as up to four animated bars, keeps a time-stamped log of every
''' message, and can also read messages aloud. EventBar queues text in MessagePool and gives each
''' message to the first bar that is hidden and whose timer is stopped. That bar's timer then runs a
''' fixed cycle: the first tick grows the bar through a Show worker, the Show handler restarts the
''' timer for ER_Delay seconds, and the second tick shrinks the bar through a Hide worker until the
''' bar hides itself and is free again. The workers only count steps and sleep, and every control
''' change happens in their ProgressChanged handlers on the form's thread. Load wires all handlers,
''' so EventBar and the timers depend on Load having run first.
''' </summary>
Public Class Panel_EventReporter
    ''' <summary>
    ''' Text held by each of the four bars; the Show handler writes it into the bar only when the
    ''' grow animation finishes.
    ''' </summary>
    Dim Event1Txt, Event2Txt, Event3Txt, Event4Txt As String
    ''' <summary>
    ''' Icon choice per bar, 0 to 3, read on the bar's first timer tick; any other value leaves the
    ''' previous icon in place.
    ''' </summary>
    Dim Info1Pic, Info2Pic, Info3Pic, Info4Pic As Long
    ''' <summary>
    ''' Rows waiting to be spoken; EventBar adds to it and the speech worker removes each row after
    ''' speaking it.
    ''' </summary>
    Dim TXT_SpeechRows As New List(Of String)
    ''' <summary>
    ''' Last message taken for the bars, which EventBar uses to drop an immediate repeat.
    ''' </summary>
    Dim LastMessage As String = ""
    ''' <summary>
    ''' Full bar width, read from Event1's designed width in Load; all four bars grow to this width.
    ''' </summary>
    Dim BarSize_Max As Integer
    ''' <summary>
    ''' Animation step count: each step sets the width to step * BarSize_Max / cnt, so a bar grows
    ''' or shrinks in 50 equal increments.
    ''' </summary>
    Dim cnt As Integer = 50
    ''' <summary>
    ''' Polls TXTSpeech every 1000 ms; it is stopped while a batch is spoken and restarted by the
    ''' speech worker.
    ''' </summary>
    Public SpeechTimer As New Timer
    ''' <summary>
    ''' The Show workers report steps 1 to cnt, and the Hide workers report cnt-1 down to 0.
    ''' </summary>
    Dim Eventbar1_Show As New System.ComponentModel.BackgroundWorker
    Dim Eventbar2_Show As New System.ComponentModel.BackgroundWorker
    Dim Eventbar3_Show As New System.ComponentModel.BackgroundWorker
    Dim Eventbar4_Show As New System.ComponentModel.BackgroundWorker
    Dim Eventbar1_Hide As New System.ComponentModel.BackgroundWorker
    Dim Eventbar2_Hide As New System.ComponentModel.BackgroundWorker
    Dim Eventbar3_Hide As New System.ComponentModel.BackgroundWorker
    Dim Eventbar4_Hide As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Runs TXT_Speak_Dowork away from the form's thread, so speaking does not block the bars.
    ''' </summary>
    Dim TxtSpeak As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' First-in, first-out queue of messages waiting for a free bar, shared by nested EventBar
    ''' calls that run during DoEvents.
    ''' </summary>
    Dim MessagePool As New List(Of String)


    Private Sub Panel_Main_Load(sender As Object, e As EventArgs) Handles Me.Load
        'TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER  TOP LAYER
        If ClassicUI Then
            ' The owner depends on ClassicUI, so the panel stays above whichever main window is in
            ' use.
            Me.Owner = Panel_Classic
        Else
            Me.Owner = Panel_MainUI
        End If
        '####################################################################################
        Call ChangeColor(Me)
        PanelState.EventReporter_Loaded = True
        ' The position comes from row 20 of Ar_DBPanel, column 4 for top and column 3 for left,
        ' which are the same cells the drag handler writes back.
        Me.Top = Ar_DBPanel(20, 4)
        Me.Left = Ar_DBPanel(20, 3)
        Me.Opacity = 1
        ' The designed width must be read here, before EventBar sets any bar's width to 0.
        BarSize_Max = Event1.Width
        Event1.Visible = False
        Event2.Visible = False
        Event3.Visible = False
        Event4.Visible = False
        Me.DoubleBuffered = True
        Panel_Info.Visible = False
        Event_Log.Visible = False
        ' SetPanelBounds runs only when FreePanelPos is off, and after the stored position has
        ' been applied.
        If Not FreePanelPos Then
            Call SetPanelBounds(MonitorID, False)
        End If
        '----------------------------------------------------------------------------------------------
        SpeechTimer.Interval = 1000
        ' The tick handler is wired even when speech is off, but the timer only starts if
        ' Text2Speech is set.
        AddHandler SpeechTimer.Tick, AddressOf TXTSpeech
        If Text2Speech = True Then SpeechTimer.Start()
        '----------------------------------------------------------------------------------------------

        'BOTTOM LAYER  BOTTOM LAYER  BOTTOM LAYER  BOTTOM LAYER  BOTTOM LAYER  BOTTOM LAYER  BOTTOM LAYER
        Call EventReporter_SetID()

        ' Handlers are added at run time, so a bar cannot animate before Load has run.
        AddHandler Eventbar1_Show.ProgressChanged, AddressOf Eventbar1_Show_SizeChanged
        AddHandler Eventbar2_Show.ProgressChanged, AddressOf Eventbar2_Show_SizeChanged
        AddHandler Eventbar3_Show.ProgressChanged, AddressOf Eventbar3_Show_SizeChanged
        AddHandler Eventbar4_Show.ProgressChanged, AddressOf Eventbar4_Show_SizeChanged

        AddHandler Eventbar1_Show.DoWork, AddressOf Eventbar1_Show_DoWork
        AddHandler Eventbar2_Show.DoWork, AddressOf Eventbar2_Show_DoWork
        AddHandler Eventbar3_Show.DoWork, AddressOf Eventbar3_Show_DoWork
        AddHandler Eventbar4_Show.DoWork, AddressOf Eventbar4_Show_DoWork
        AddHandler TxtSpeak.DoWork, AddressOf TXT_Speak_Dowork

        AddHandler Eventbar1_Hide.ProgressChanged, AddressOf Eventbar1_Hide_SizeChanged
        AddHandler Eventbar2_Hide.ProgressChanged, AddressOf Eventbar2_Hide_SizeChanged
        AddHandler Eventbar3_Hide.ProgressChanged, AddressOf Eventbar3_Hide_SizeChanged
        AddHandler Eventbar4_Hide.ProgressChanged, AddressOf Eventbar4_Hide_SizeChanged

        AddHandler Eventbar1_Hide.DoWork, AddressOf Eventbar1_Hide_DoWork
        AddHandler Eventbar2_Hide.DoWork, AddressOf Eventbar2_Hide_DoWork
        AddHandler Eventbar3_Hide.DoWork, AddressOf Eventbar3_Hide_DoWork
        AddHandler Eventbar4_Hide.DoWork, AddressOf Eventbar4_Hide_DoWork

        ' ReportProgress throws unless WorkerReportsProgress is true, and the whole animation
        ' depends on ReportProgress.
        Eventbar1_Show.WorkerReportsProgress = True
        Eventbar2_Show.WorkerReportsProgress = True
        Eventbar3_Show.WorkerReportsProgress = True
        Eventbar4_Show.WorkerReportsProgress = True
        Eventbar1_Hide.WorkerReportsProgress = True
        Eventbar2_Hide.WorkerReportsProgress = True
        Eventbar3_Hide.WorkerReportsProgress = True
        Eventbar4_Hide.WorkerReportsProgress = True

        Eventbar1_Show.WorkerSupportsCancellation = True
        Eventbar2_Show.WorkerSupportsCancellation = True
        Eventbar3_Show.WorkerSupportsCancellation = True
        Eventbar4_Show.WorkerSupportsCancellation = True
        Eventbar1_Hide.WorkerSupportsCancellation = True
        Eventbar2_Hide.WorkerSupportsCancellation = True
        Eventbar3_Hide.WorkerSupportsCancellation = True
        Eventbar4_Hide.WorkerSupportsCancellation = True

    End Sub
    Private Sub Panel_info_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseDown
        drag = True
        ' Stores the cursor's offset from the form's top-left corner, so the form keeps the grip
        ' point while dragged. For example, cursor X 500 with Left 420 gives MouseX 80, and moving
        ' to 600 sets Left to 520.
        MouseX = Cursor.Position.X - Me.Left
        MouseY = Cursor.Position.Y - Me.Top
    End Sub
    Private Sub Panel_info_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseMove
        If drag Then
            Me.Top = Cursor.Position.Y - MouseY
            Me.Left = Cursor.Position.X - MouseX
        End If
    End Sub
    Private Sub Panel_info_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel_Info.MouseUp
        drag = False
        ' Writes the dropped position into row 20, copies column 6 from row 1, and only then calls
        ' DB_Panels_ModEntry.
        Ar_DBPanel(20, 3) = Me.Left
        Ar_DBPanel(20, 4) = Me.Top
        Ar_DBPanel(20, 6) = Ar_DBPanel(1, 6)
        Call DB_Panels_ModEntry()

        ' Keeps Panel_Cont's coordinate fields matching the panel while Panel_Cont is open.
        If Panel_Cont.Visible = True Then
            Panel_Cont.ValueX.Text = Me.Left
            Panel_Cont.ValueY.Text = Me.Top
        End If
        ' These calls run after every drop, whether or not the panel actually moved.
        Call ChkEliteProcess()
        Call ED_Activate()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------
    Public Sub EventBar(ByVal txt As String, ByVal Implvl As Long, ByVal pic As Long, ByVal Delay As Integer)
        ' While VELRELIN_start is set, nothing is logged or shown.
        If VELRELIN_start Then Exit Sub
        ' Every call that passes the VELRELIN_start check is logged, including repeats and calls
        ' made while EventReporter is off; only the bar display further down is filtered. Implvl 0
        ' to 3 picks the text colour, pic 0 to 3 picks the icon, and Delay is the wait in ms
        ' before the bar starts to grow.
        Me.BringToFront()
        ' "T" is the long time pattern of the current culture; selecting the last item scrolls the
        ' log to the newest entry.
        Event_Log.Items.Add(DateTime.Now.ToString("T") & ": " & txt)
        Event_Log.SelectedIndex = Event_Log.Items.Count - 1
        ' A message equal to the previous one is dropped, unless the previous one is
        ' CL_ClipboardUpdated or contains CL_Value. For example, "A" followed by "A" logs both but
        ' shows only the first.
        If EventReporter = False Or (LastMessage = txt And LastMessage <> CL_ClipboardUpdated And Not LastMessage.Contains(CL_Value)) Then Exit Sub
        If EventReporter = False Then Exit Sub
        LastMessage = txt
        ' Timer.Interval rejects values below 1, so a Delay of 0 becomes 1 ms.
        If Delay = 0 Then Delay = 1
        MessagePool.Add(txt)
        ' Every message that passes the filter is queued for speech at once, without waiting for a
        ' bar to free up.
        If Text2Speech = True Then TXT_SpeechRows.Add(txt)
        ' Drains the pool. While all four bars are busy, the loop spins on DoEvents so timer ticks
        ' and worker progress can run and free a bar. AppExit ends the wait.
        Do While MessagePool.Count > 0 And AppExit = False
            ' Nested EventBar calls can run inside DoEvents and take messages from the shared
            ' pool, so Count is checked again before each dequeue.
            System.Windows.Forms.Application.DoEvents()
            ' A bar is free only when it is hidden and its timer is stopped. The timer runs during
            ' the wait and the display time, and Visible stays true through grow and shrink until
            ' the width reaches 0.
            If Event1.Visible = False And EventTimer1.Enabled = False Then
                Event1.Width = 0
                Event1bartext.Text = ""
                If MessagePool.Count > 0 Then
                    Event1Txt = MessagePool(0)
                    MessagePool.RemoveAt(0)
                    ' LastMessage follows the dequeued text, which can differ from txt when
                    ' earlier messages were still waiting.
                    LastMessage = Event1Txt
                    Info1Pic = pic
                    ' An Implvl outside 0 to 3 keeps the colour the bar had before.
                    If Implvl = 0 Then Event1bartext.ForeColor = Color.Red
                    If Implvl = 1 Then Event1bartext.ForeColor = Color.Yellow
                    If Implvl = 2 Then Event1bartext.ForeColor = Color.Lime
                    If Implvl = 3 Then Event1bartext.ForeColor = Color.White
                    ' The first tick, after Delay ms, starts the grow animation.
                    EventTimer1.Interval = Delay
                    EventTimer1.Start()
                Else
                    ' Reached when a nested call emptied the pool during DoEvents, so there is
                    ' nothing left to place.
                    Exit Sub
                End If
            ElseIf Event2.Visible = False And EventTimer2.Enabled = False Then
                Event2.Width = 0
                Event2bartext.Text = ""
                If MessagePool.Count > 0 Then
                    Event2Txt = MessagePool(0)
                    MessagePool.RemoveAt(0)
                    LastMessage = Event2Txt
                    Info2Pic = pic
                    If Implvl = 0 Then Event2bartext.ForeColor = Color.Red
                    If Implvl = 1 Then Event2bartext.ForeColor = Color.Yellow
                    If Implvl = 2 Then Event2bartext.ForeColor = Color.Lime
                    If Implvl = 3 Then Event2bartext.ForeColor = Color.White
                    ' Bars 2 to 4 wait an extra 500, 1000 and 1500 ms. With Delay 1, bar 2 starts
                    ' growing after 501 ms, which staggers bars filled in the same pass.
                    EventTimer2.Interval = Delay + 500
                    EventTimer2.Start()
                Else
                    Exit Sub
                End If
            ElseIf Event3.Visible = False And EventTimer3.Enabled = False Then
                Event3.Width = 0
                Event3bartext.Text = ""
                If MessagePool.Count > 0 Then
                    Event3Txt = MessagePool(0)
                    MessagePool.RemoveAt(0)
                    LastMessage = Event3Txt
                    Info3Pic = pic
                    If Implvl = 0 Then Event3bartext.ForeColor = Color.Red
                    If Implvl = 1 Then Event3bartext.ForeColor = Color.Yellow
                    If Implvl = 2 Then Event3bartext.ForeColor = Color.Lime
                    If Implvl = 3 Then Event3bartext.ForeColor = Color.White
                    EventTimer3.Interval = Delay + 1000
                    EventTimer3.Start()
                Else
                    Exit Sub
                End If
            ElseIf Event4.Visible = False And EventTimer4.Enabled = False Then
                Event4.Width = 0
                Event4bartext.Text = ""
                If MessagePool.Count > 0 Then
                    Event4Txt = MessagePool(0)
                    MessagePool.RemoveAt(0)
                    LastMessage = Event4Txt
                    Info4Pic = pic
                    If Implvl = 0 Then Event4bartext.ForeColor = Color.Red
                    If Implvl = 1 Then Event4bartext.ForeColor = Color.Yellow
                    If Implvl = 2 Then Event4bartext.ForeColor = Color.Lime
                    If Implvl = 3 Then Event4bartext.ForeColor = Color.White
                    EventTimer4.Interval = Delay + 1500
                    EventTimer4.Start()
                Else
                    Exit Sub
                End If
            End If
        Loop
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub EventTimer1_Tick(sender As Object, e As EventArgs) Handles EventTimer1.Tick
        ' The timer fires once per phase. It is stopped here and restarted by the Show handler for
        ' the display time. Visible tells the phase apart: a hidden bar starts growing, and a
        ' visible bar starts shrinking.
        EventTimer1.Stop()
        If Event1.Visible = True Then
            Event1bartext.Text = ""
            ' The text is cleared first, so the bar shrinks without its message.
            Eventbar1_Hide.RunWorkerAsync()
        Else
            ' Icon mapping: 0 info, 1 progress, 2 credits, 3 warning.
            If Info1Pic = 0 Then Event1Symbol.BackgroundImage = My.Resources.info
            If Info1Pic = 1 Then Event1Symbol.BackgroundImage = My.Resources.Progress
            If Info1Pic = 2 Then Event1Symbol.BackgroundImage = My.Resources.credits_icon
            If Info1Pic = 3 Then Event1Symbol.BackgroundImage = My.Resources.warning
            Event1Symbol.BackColor = VELRELIN_Color
            ' Visible is set before the grow starts, so the slot stays taken through the whole
            ' animation.
            Event1.Visible = True
            Eventbar1_Show.RunWorkerAsync()
        End If
        ' Repaints at once instead of waiting for the next paint message.
        Me.Refresh()
    End Sub
    Private Sub EventTimer2_Tick(sender As Object, e As EventArgs) Handles EventTimer2.Tick
        ' Same two-phase cycle as EventTimer1_Tick, for bar 2.
        EventTimer2.Stop()
        If Event2.Visible = True Then
            Event2bartext.Text = ""
            Eventbar2_Hide.RunWorkerAsync()
        Else
            If Info2Pic = 0 Then Event2Symbol.BackgroundImage = My.Resources.info
            If Info2Pic = 1 Then Event2Symbol.BackgroundImage = My.Resources.Progress
            If Info2Pic = 2 Then Event2Symbol.BackgroundImage = My.Resources.credits_icon
            If Info2Pic = 3 Then Event2Symbol.BackgroundImage = My.Resources.warning
            Event2Symbol.BackColor = VELRELIN_Color
            Event2.Visible = True
            Eventbar2_Show.RunWorkerAsync()
        End If
        Me.Refresh()
    End Sub
    Private Sub EventTimer3_Tick(sender As Object, e As EventArgs) Handles EventTimer3.Tick
        ' Same two-phase cycle as EventTimer1_Tick, for bar 3.
        EventTimer3.Stop()
        If Event3.Visible = True Then
            Event3bartext.Text = ""
            Eventbar3_Hide.RunWorkerAsync()
        Else
            If Info3Pic = 0 Then Event3Symbol.BackgroundImage = My.Resources.info
            If Info3Pic = 1 Then Event3Symbol.BackgroundImage = My.Resources.Progress
            If Info3Pic = 2 Then Event3Symbol.BackgroundImage = My.Resources.credits_icon
            If Info3Pic = 3 Then Event3Symbol.BackgroundImage = My.Resources.warning
            Event3Symbol.BackColor = VELRELIN_Color
            Event3.Visible = True
            Eventbar3_Show.RunWorkerAsync()
        End If
        Me.Refresh()
    End Sub
    Private Sub EventTimer4_Tick(sender As Object, e As EventArgs) Handles EventTimer4.Tick
        ' Same two-phase cycle as EventTimer1_Tick, for bar 4.
        EventTimer4.Stop()
        If Event4.Visible = True Then
            Event4bartext.Text = ""
            Eventbar4_Hide.RunWorkerAsync()
        Else
            If Info4Pic = 0 Then Event4Symbol.BackgroundImage = My.Resources.info
            If Info4Pic = 1 Then Event4Symbol.BackgroundImage = My.Resources.Progress
            If Info4Pic = 2 Then Event4Symbol.BackgroundImage = My.Resources.credits_icon
            If Info4Pic = 3 Then Event4Symbol.BackgroundImage = My.Resources.warning
            Event4Symbol.BackColor = VELRELIN_Color
            Event4.Visible = True
            Eventbar4_Show.RunWorkerAsync()
        End If
        Me.Refresh()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    Private Sub Eventbar1_Show_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        ' The "/" operator divides as a floating-point number, and the result is rounded when
        ' stored in the Integer Width. For example, BarSize_Max 400, cnt 50 and i 10 give
        ' 10*400/50 = 80.
        Event1.Width = (i * BarSize_Max) / cnt
        Application.DoEvents()
        ' Only at the final step, at full width, does the text appear. The timer is then restarted
        ' for ER_Delay seconds, so ER_Delay 5 gives 5000 ms before the shrink tick.
        If i = cnt Then
            ' Scales 12 pt by the percentage stored in Ar_DBPanel(1, 7); a value of 150 gives 18
            ' pt.
            Event1bartext.Font = New Font(VELRELIN_Font_txt, 12 * Ar_DBPanel(1, 7) / 100, FontStyle.Bold)
            Event1bartext.Text = " " & Event1Txt
            EventTimer1.Interval = ER_Delay * 1000
            EventTimer1.Start()
        End If
    End Sub
    Private Sub Eventbar1_Show_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = 0
        While Not i = cnt
            ' Sleep(1) paces each of the cnt steps, and ReportProgress hands each step to the
            ' ProgressChanged handler on the form's thread.
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i + 1
            Eventbar1_Show.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar2_Show_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        ' Same width formula and full-width step as bar 1.
        Event2.Width = (i * BarSize_Max) / cnt
        Application.DoEvents()
        If i = cnt Then
            Event2bartext.Font = New Font(VELRELIN_Font_txt, 12 * Ar_DBPanel(1, 7) / 100, FontStyle.Bold)
            Event2bartext.Text = " " & Event2Txt
            EventTimer2.Interval = ER_Delay * 1000
            EventTimer2.Start()
        End If
    End Sub
    Private Sub Eventbar2_Show_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = 0
        While Not i = cnt
            ' Same pacing loop as the bar 1 grow worker.
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i + 1
            Eventbar2_Show.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar3_Show_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        ' Same width formula and full-width step as bar 1.
        Event3.Width = (i * BarSize_Max) / cnt
        Application.DoEvents()
        If i = cnt Then
            Event3bartext.Font = New Font(VELRELIN_Font_txt, 12 * Ar_DBPanel(1, 7) / 100, FontStyle.Bold)
            Event3bartext.Text = " " & Event3Txt
            EventTimer3.Interval = ER_Delay * 1000
            EventTimer3.Start()
        End If
    End Sub
    Private Sub Eventbar3_Show_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = 0
        While Not i = cnt
            ' Same pacing loop as the bar 1 grow worker.
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i + 1
            Eventbar3_Show.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar4_Show_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        ' Same width formula and full-width step as bar 1.
        Event4.Width = (i * BarSize_Max) / cnt
        Application.DoEvents()
        If i = cnt Then
            Event4bartext.Font = New Font(VELRELIN_Font_txt, 12 * Ar_DBPanel(1, 7) / 100, FontStyle.Bold)
            Event4bartext.Text = " " & Event4Txt
            EventTimer4.Interval = ER_Delay * 1000
            EventTimer4.Start()
        End If
    End Sub
    Private Sub Eventbar4_Show_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = 0
        While Not i = cnt
            ' Same pacing loop as the bar 1 grow worker.
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i + 1
            Eventbar4_Show.ReportProgress(CType(i, Integer))
        End While
    End Sub
    '----------------------------------------------------------------------
    Private Sub Eventbar1_Hide_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        Event1.Width = (i * BarSize_Max) / cnt
        ' The last step reports 0, so the width becomes 0 and the bar hides, which frees its slot
        ' for EventBar.
        If Event1.Width <= 0 Then Event1.Visible = False
        Application.DoEvents()
    End Sub
    Private Sub Eventbar1_Hide_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = cnt
        While Not i = 0
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i - 1
            Eventbar1_Hide.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar2_Hide_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        Event2.Width = (i * BarSize_Max) / cnt
        ' Hiding at width 0 frees bar 2 for EventBar.
        If Event2.Width <= 0 Then Event2.Visible = False
        Application.DoEvents()
    End Sub
    Private Sub Eventbar2_Hide_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = cnt
        While Not i = 0
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i - 1
            Eventbar2_Hide.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar3_Hide_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        Event3.Width = (i * BarSize_Max) / cnt
        ' Hiding at width 0 frees bar 3 for EventBar.
        If Event3.Width <= 0 Then Event3.Visible = False
        Application.DoEvents()
    End Sub
    Private Sub Eventbar3_Hide_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = cnt
        While Not i = 0
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i - 1
            Eventbar3_Hide.ReportProgress(CType(i, Integer))
        End While
    End Sub

    Private Sub Eventbar4_Hide_SizeChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs)
        ' TOP LAYER
        Dim i As Integer = CType(e.ProgressPercentage, Integer)
        Event4.Width = (i * BarSize_Max) / cnt
        ' Hiding at width 0 frees bar 4 for EventBar.
        If Event4.Width <= 0 Then Event4.Visible = False
        Application.DoEvents()
    End Sub
    Private Sub Eventbar4_Hide_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' BOTTOM LAYER
        Dim i As Integer = cnt
        While Not i = 0
            System.Threading.Thread.Sleep(1)
            Application.DoEvents()
            i = i - 1
            Eventbar4_Hide.ReportProgress(CType(i, Integer))
        End While
    End Sub
    '------------------------------------------------------------------------------------------------
    Public Sub TXTSpeech()

        ' Runs on each SpeechTimer tick. It returns when no row is queued or a batch is already
        ' being spoken; otherwise it stops the timer, so only the worker restarts polling.
        If TXT_SpeechRows.Count = 0 Then Exit Sub
        If TxtSpeak.IsBusy = True Then Exit Sub
        SpeechTimer.Stop()
        TxtSpeak.RunWorkerAsync()
    End Sub
    Public Sub TXT_Speak_Dowork()
        ' Takes a snapshot so EventBar can keep adding rows while speech runs; rows added now wait
        ' for the next batch.
        Dim r As Integer = TXT_SpeechRows.Count - 1
        Dim TXT_SpeechRowCopy As New List(Of String)
        TXT_SpeechRowCopy.AddRange(TXT_SpeechRows)
        Try
        ' Creates a SAPI SpVoice through COM for each batch. Speak without flags returns only
        ' after the text has been spoken, so rows are read one after another.
        Dim tv = CreateObject("SAPI.spvoice")
        For i = 0 To r
            tv.Speak(TXT_SpeechRowCopy(i))
            ' Remove deletes the first equal row, so duplicate rows are removed one per spoken
            ' copy.
            TXT_SpeechRows.Remove(TXT_SpeechRowCopy(i))
        Next
        Catch ex As Exception
            ' No speech engine answers to SAPI.spvoice: the queued rows are dropped unspoken.
            TXT_SpeechRows.Clear()
        End Try
        ' The worker's thread pumps no messages, so the timer is started on the form's thread.
        Me.BeginInvoke(New MethodInvoker(AddressOf SpeechTimer.Start))
    End Sub

End Class
