' Builds and draws a line chart of daily influence for the factions in Ar_FactionList.
' Create_ChartData reads the values from a local SQLite database into Ar_ChartData and sets
' ChartMax. Show_FactionChart then turns each row of that array into one line series. The three
' day-range buttons set TimeFrame and call the two methods in that order, because drawing reads
' what building fills in. ChartUpdate stays True while the data is being built, and the draw step
' waits for it to clear. When the tracked faction is in the list it gets row 0, so it becomes
' series 0, which also carries the X-axis date labels.
Partial Public Class Panel_Factions
    Inherits System.Windows.Forms.Form

#Region "Module Variables"

    ''' <summary>
    ''' Late-bound table sized to one row per faction by TimeFrame+1 columns. Column 1 holds the
    ''' faction name and columns 2 to TimeFrame hold influence fractions from the oldest day to
    ''' today. Column 0 is never written.
    ''' </summary>
    Private Ar_ChartData As Object

#End Region

#Region "Chart Creation & Display of Data"

    ''' <summary>
    ''' Fills Ar_ChartData one faction at a time, one query per day, tracked faction first. ChartMax
    ''' ends as the largest influence seen, in percent, plus some headroom.
    ''' </summary>
    Sub Create_ChartData()
        Dim sSQL As String = ""
        Dim ConnString As String, Zahl As Long, Zeit As Long
        ChartUpdate = True
        ' ReDim drops the rows from any earlier time frame, so every cell is rebuilt from the
        ' database.
        ReDim Ar_ChartData(AzFactionList - 1, TimeFrame)
        ChartMax = 0
        ConnString = "Data Source=" & AppPath & "\DB\VELRELIN_Factions.db;"

        Dim ChartRow As Long, StartDate As Long
        Dim SDate As Date = Date.UtcNow.AddYears(1286)
        ' All query dates are whole-day offsets from this truncated OLE Automation day number.
        StartDate = CLng(Math.Truncate(SDate.ToOADate))
        ChartRow = 0

        ' This pass writes only the tracked faction, into row 0, and stops at the first match
        ' through Exit For. The second pass then skips every row with that name.
        For Zahl = 0 To AzFactionList - 1
            If Ar_FactionList(Zahl, 1) = Ar_TrackFaction(FactionID) Then

                Ar_ChartData(ChartRow, 1) = Ar_FactionList(Zahl, 1)
                ' Doubling single quotes keeps names that contain an apostrophe valid inside the
                ' SQL string literals built below.
                Dim newFact1 As String = Replace(Ar_FactionList(Zahl, 1), "'", "''")
                Dim newStar As String = Replace(Ar_FactionList(Zahl, 3), "'", "''")

                ' With TimeFrame 9, Zeit runs from 1 to 7 and queries days StartDate-7 to
                ' StartDate-1 into columns 2 to 8. Today's value then goes into column 9.
                For Zeit = 1 To TimeFrame - 2
                    sSQL = "SELECT Influence FROM public_FactionsHistory WHERE FactionName ='" & newFact1 & "' AND StarName ='" & newStar & "' AND LastDate =" & StartDate - TimeFrame + Zeit + 1
                    Using cnn As New SQLite.SQLiteConnection(ConnString)
                        cnn.Open()
                        Using cmd As New SQLite.SQLiteCommand(sSQL, cnn)
                            Using dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                                dr.Read()
                                ' No history row for a day leaves a gap, which is filled below
                                ' instead of being left empty.
                                If dr.HasRows Then
                                    Ar_ChartData(ChartRow, Zeit + 1) = dr.GetValue(0)
                                    ' Influence is stored as a fraction, so it is scaled by 100 to
                                    ' match the percent scale of the Y axis.
                                    If ChartMax < Ar_ChartData(ChartRow, Zeit + 1) * 100 Then
                                        ChartMax = Ar_ChartData(ChartRow, Zeit + 1) * 100
                                    End If
                                Else
                                    ' A missing first day starts the line at 0. A later missing
                                    ' day repeats the previous day, so the line stays flat across
                                    ' gaps.
                                    If Zeit = 1 Then
                                        Ar_ChartData(ChartRow, Zeit + 1) = 0
                                    Else
                                        Ar_ChartData(ChartRow, Zeit + 1) = Ar_ChartData(ChartRow, Zeit)
                                    End If
                                End If
                            End Using
                        End Using
                    End Using
                Next

                ' Today's value comes from the current table rather than from the history table.
                sSQL = "SELECT Influence FROM public_Factions WHERE FactionName ='" & newFact1 & "' AND StarName ='" & newStar & "' AND LastDate =" & StartDate
                Using cnn As New SQLite.SQLiteConnection(ConnString)
                    cnn.Open()
                    Using cmd As New SQLite.SQLiteCommand(sSQL, cnn)
                        Using dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                            dr.Read()
                            If dr.HasRows Then
                                Ar_ChartData(ChartRow, TimeFrame) = dr.GetValue(0)
                                If ChartMax < Ar_ChartData(ChartRow, TimeFrame) * 100 Then
                                    ChartMax = Ar_ChartData(ChartRow, TimeFrame) * 100
                                End If
                            Else
                                ' No current row repeats the last history value, so the line does
                                ' not drop to zero on the final day.
                                Ar_ChartData(ChartRow, TimeFrame) = Ar_ChartData(ChartRow, TimeFrame - 1)
                            End If
                        End Using
                    End Using
                End Using

                ChartRow = ChartRow + 1
                Exit For
            End If
        Next

        ' Adds every other faction in list order, starting from the row after the tracked faction,
        ' or from row 0 if it was not found.
        For Zahl = 0 To AzFactionList - 1
            If Ar_FactionList(Zahl, 1) <> Ar_TrackFaction(FactionID) Then
                Ar_ChartData(ChartRow, 1) = Ar_FactionList(Zahl, 1)
                Dim newFact2 As String = Replace(Ar_FactionList(Zahl, 1), "'", "''")
                Dim newStar As String = Replace(Ar_FactionList(Zahl, 3), "'", "''")

                For Zeit = 1 To TimeFrame - 2
                    sSQL = "SELECT Influence FROM public_FactionsHistory WHERE FactionName ='" & newFact2 & "' AND StarName ='" & newStar & "' AND LastDate =" & StartDate - TimeFrame + Zeit + 1
                    Using cnn As New SQLite.SQLiteConnection(ConnString)
                        cnn.Open()
                        Using cmd As New SQLite.SQLiteCommand(sSQL, cnn)
                            Using dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                                dr.Read()
                                If dr.HasRows Then
                                    Ar_ChartData(ChartRow, Zeit + 1) = dr.GetValue(0)
                                    If ChartMax < Ar_ChartData(ChartRow, Zeit + 1) * 100 Then
                                        ChartMax = Ar_ChartData(ChartRow, Zeit + 1) * 100
                                    End If
                                Else
                                    If Zeit = 1 Then
                                        Ar_ChartData(ChartRow, Zeit + 1) = 0
                                    Else
                                        Ar_ChartData(ChartRow, Zeit + 1) = Ar_ChartData(ChartRow, Zeit)
                                    End If
                                End If
                            End Using
                        End Using
                    End Using
                Next

                sSQL = "SELECT Influence FROM public_Factions WHERE FactionName ='" & newFact2 & "' AND StarName ='" & newStar & "' AND LastDate =" & StartDate
                Using cnn As New SQLite.SQLiteConnection(ConnString)
                    cnn.Open()
                    Using cmd As New SQLite.SQLiteCommand(sSQL, cnn)
                        Using dr As SQLite.SQLiteDataReader = cmd.ExecuteReader
                            dr.Read()
                            If dr.HasRows Then
                                Ar_ChartData(ChartRow, TimeFrame) = dr.GetValue(0)
                                If ChartMax < Ar_ChartData(ChartRow, TimeFrame) * 100 Then
                                    ChartMax = Ar_ChartData(ChartRow, TimeFrame) * 100
                                End If
                            Else
                                Ar_ChartData(ChartRow, TimeFrame) = Ar_ChartData(ChartRow, TimeFrame - 1)
                            End If
                        End Using
                    End Using
                End Using

                ChartRow = ChartRow + 1
            End If
        Next

        ' With no influence above 0, the axis defaults to 0 to 100. Otherwise 5 points are added
        ' and the result is capped at 100, so a peak of 0.42 gives 42 + 5 = 47.
        If ChartMax = 0 Then
            ChartMax = 100
        Else
            ChartMax = ChartMax + 5
            If ChartMax > 100 Then ChartMax = 100
        End If

        ' Clearing the flag releases the wait loop in Show_FactionChart.
        ChartUpdate = False
    End Sub

    ''' <summary>
    ''' Draws one line series per row of Ar_ChartData and labels some X positions with dates. It
    ''' sets the Y range from ChartMin and ChartMax.
    ''' </summary>
    Sub Show_FactionChart()
        Dim Data As Integer
        Dim StartDate As Long
        Dim SDate As Date = Date.UtcNow.AddYears(1286)
        StartDate = CLng(Math.Truncate(SDate.ToOADate))

        WaitForCalc.Visible = True
        ' Pumps window messages until Create_ChartData has cleared ChartUpdate. WaitForCalc stays
        ' shown until then.
        Do While ChartUpdate
            Application.DoEvents()
        Loop
        WaitForCalc.Visible = False

        ' Mono's chart library keeps no chart area and draws nothing (see InitializeComponent).
        If FactionChart.ChartAreas.Count = 0 Then Exit Sub
        ' Old series are removed first, so switching the time frame does not stack lines.
        FactionChart.Series.Clear()
        FactionChart.ChartAreas.Item(0).AxisX.LabelStyle.ForeColor = Color.White
        FactionChart.ChartAreas.Item(0).AxisY.LabelStyle.ForeColor = Color.White

        Dim ChartPos As Integer
        ' Series index equals row index, so series 0 is the tracked faction whenever it was found.
        For ChartPos = 0 To AzFactionList - 1
            FactionChart.Series.Add(Ar_ChartData(ChartPos, 1))
            FactionChart.Series(ChartPos).ChartType = DataVisualization.Charting.SeriesChartType.Line
            For Data = 1 To TimeFrame - 1
                ' Point index is Data-1 and X is Data. Y is the column Data+1 in percent, which
                ' gives TimeFrame-1 points per line.
                FactionChart.Series(ChartPos).Points.AddXY(Data, Ar_ChartData(ChartPos, Data + 1) * 100)
                FactionChart.Series(ChartPos).Points(Data - 1).ToolTip = Ar_ChartData(ChartPos, 1) & ": " & System.Math.Round(Ar_ChartData(ChartPos, Data + 1) * 100, 3) & " %"
            Next
        Next

        ' Date labels are set only on series 0, at point indexes that match the day offsets in
        ' Create_ChartData. Point 0 is the oldest day and the last point is StartDate.
        If AzFactionList > 0 Then
            If TimeFrame = 30 Then
                ' Only the first six characters of the culture-formatted date are shown, so what
                ' they contain depends on the regional date format.
                FactionChart.Series(0).Points(0).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 28).ToString, 6)
                FactionChart.Series(0).Points(7).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 21).ToString, 6)
                FactionChart.Series(0).Points(14).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 14).ToString, 6)
                FactionChart.Series(0).Points(21).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 7).ToString, 6)
                FactionChart.Series(0).Points(28).AxisLabel = Strings.Left(Date.FromOADate(StartDate).ToString, 6)
            End If
            If TimeFrame = 16 Then
                FactionChart.Series(0).Points(0).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 14).ToString, 6)
                FactionChart.Series(0).Points(7).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 7).ToString, 6)
                FactionChart.Series(0).Points(14).AxisLabel = Strings.Left(Date.FromOADate(StartDate).ToString, 6)
            End If
            If TimeFrame = 9 Then
                FactionChart.Series(0).Points(0).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 7).ToString, 6)
                FactionChart.Series(0).Points(1).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 6).ToString, 6)
                FactionChart.Series(0).Points(2).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 5).ToString, 6)
                FactionChart.Series(0).Points(3).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 4).ToString, 6)
                FactionChart.Series(0).Points(4).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 3).ToString, 6)
                FactionChart.Series(0).Points(5).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 2).ToString, 6)
                FactionChart.Series(0).Points(6).AxisLabel = Strings.Left(Date.FromOADate(StartDate - 1).ToString, 6)
                FactionChart.Series(0).Points(7).AxisLabel = Strings.Left(Date.FromOADate(StartDate).ToString, 6)
            End If
        End If

        ' ChartMin is set outside this file; ChartMax comes from the last Create_ChartData run.
        FactionChart.ChartAreas.Item(0).AxisY.Minimum = ChartMin
        FactionChart.ChartAreas.Item(0).AxisY.Maximum = ChartMax

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' A click rebuilds the chart only when this button is not already highlighted, so repeat
    ''' clicks do nothing.
    ''' </summary>
    Private Sub BTN_7Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_7Days.Click
        'Click Sound
        If Not BTN_7Days.BackColor = VELRELIN_Color Then
            Play_Click()
            Button_Dehighlight(BTN_14Days)
            Button_Dehighlight(BTN_28Days)
            BTN_7Days.BackColor = VELRELIN_Color
            BTN_7Days.ForeColor = Color.Black
            ' A TimeFrame of 9 yields 8 points, today plus the 7 days before it.
            TimeFrame = 9
            ' Lets the new button colours paint before the blocking database work starts.
            Application.DoEvents()
            Create_ChartData()
            Show_FactionChart()
            Me.Refresh()
        End If
    End Sub

    Private Sub BTN_14Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_14Days.Click
        'Click Sound
        If Not BTN_14Days.BackColor = VELRELIN_Color Then
            Play_Click()
            Button_Dehighlight(BTN_7Days)
            Button_Dehighlight(BTN_28Days)
            BTN_14Days.BackColor = VELRELIN_Color
            BTN_14Days.ForeColor = Color.Black
            ' A TimeFrame of 16 yields 15 points, covering today and the 14 days before it.
            TimeFrame = 16
            Application.DoEvents()
            Create_ChartData()
            Show_FactionChart()
            Me.Refresh()
        End If
    End Sub

    Private Sub BTN_28Days_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_28Days.Click
        'Click Sound
        If Not BTN_28Days.BackColor = VELRELIN_Color Then
            Play_Click()
            Button_Dehighlight(BTN_14Days)
            Button_Dehighlight(BTN_7Days)
            BTN_28Days.BackColor = VELRELIN_Color
            BTN_28Days.ForeColor = Color.Black
            ' A TimeFrame of 30 yields 29 points, covering today and the 28 days before it.
            TimeFrame = 30
            Application.DoEvents()
            Create_ChartData()
            Show_FactionChart()
            Me.Refresh()
        End If
    End Sub

#End Region

End Class
