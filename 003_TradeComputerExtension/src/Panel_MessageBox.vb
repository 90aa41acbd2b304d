' Shows an error panel that offers three choices: continue, send a report, or terminate.
' ErrorHappened shows the panel. Showing it fires the VisibleChanged handler, which resets the
' texts and hides the buttons, so the buttons are revealed only after Show. Sending a report
' starts PrepareErrorFiles in the background and waits for the shared ErrorFilesReady flag. It
' then opens either a mailto link or clipboard instructions. Terminating saves program state and
' ends the process, while continuing sets ErrCont and hides the panel.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Public Class Panel_MessageBox
    ''' <summary>
    ''' Acts only when the panel becomes visible, restoring the default texts and hiding every
    ''' button and the standby indicator.
    ''' </summary>
    Private Sub Panel_MessageBox_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            Label1.Text = "Sorry, but unfortunately an error has occurred in VELRELIN."
            Label2.Text = "I recommend terminating VELRELIN to prevent data loss."
            Label3.Text = "VELRELIN now creates an error report, which should then be sent attached to the developer by e-mail so that the error can be corrected."

            BTN_Continue.Visible = False
            BTN_SendReport.Visible = False
            BTN_Terminate.Visible = False
            StandbyGif.Visible = False
            TXT_Standby.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Does nothing while the panel is already open, so a repeated error does not reshow or reset
    ''' it.
    ''' </summary>
    Public Sub ErrorHappened()

        If Me.Visible = False Then
            Me.Show()
            BringToFront()
            Call ED_Activate()
            ' These must come after Show, because Show triggers the handler that hides them.
            BTN_Continue.Visible = True
            BTN_SendReport.Visible = True
            BTN_Terminate.Visible = True

        End If
    End Sub

    Private Sub BTN_SendReport_Click(sender As Object, e As EventArgs) Handles BTN_SendReport.Click
        Call Play_Click()

        StandbyGif.Visible = True
        TXT_Standby.Visible = True
        ' BeginInvoke runs PrepareErrorFiles on a pool thread, and the loop below pumps UI
        ' messages until it sets ErrorFilesReady.
        Call New Action(AddressOf PrepareErrorFiles).BeginInvoke(Nothing, Nothing)

        While ErrorFilesReady = False
            Application.DoEvents()
        End While

        ' Clearing the flag makes a later report wait for a fresh preparation.
        ErrorFilesReady = False
        StandbyGif.Visible = False
        TXT_Standby.Visible = False

        Dim ScreenClipboard As String = ""
        Try
            ' If the key or value is absent, the string stays empty, which is treated as "no mail
            ' client".
            ScreenClipboard = System.Convert.ToString(Registry.CurrentUser.OpenSubKey("Software\Clients\Mail").GetValue(""))
            If IsNothing(ScreenClipboard) Then ScreenClipboard = ""
        Catch ex As Exception
        End Try

        ' With no registered client, the user gets manual instructions and the address on the
        ' clipboard, and the mailto path is skipped.
        If ScreenClipboard = "" Then
            BTN_SendReport.Visible = False
            Label1.Text = "VELRELIN can't detect any installed e-mail client on your system."
            Label2.Text = "If you are using an online client, please open it and send a mail to: bugreport@mailbox.example"
            Label3.Text = "The clipboard contains now the e-mail address bugreport@mailbox.example. Add your forum name, any screenshot and attach the ErrorReportFiles_V" & VersionNr & ".7z file from your VELRELIN installation folder. Thank you!"

            Try
                Call Set_Clipboard("bugreport@mailbox.example", "ErrorReport")
            Catch ex As Exception
            End Try
            ' The quotes keep a path containing spaces as one argument when the folder is opened.
            CreateObject("WScript.Shell").Run("""" & AppPath & """")
            Exit Sub
        End If

        Dim subject As String = "Error Report " & VersionNr
        Dim body As String = "Please describe your Error And attach the 'ErrorReportFiles_V" & VersionNr & ".7z' archive from your VELRELIN installation (" & AppPath & "), " & vbNewLine &
                             "your forum name, any screenshot and the error message details (click the DETAILS button at the error message), if available. " & vbNewLine &
                             "Thank you!"

        Dim mailtostring As New StringBuilder()
        ' The URI is the recipient followed by ?subject= and &body=, e.g. "?subject=Error Report "
        ' plus VersionNr.
        Dim subjects As String = "?subject=" & subject
        Dim bodys As String = "&body=" & body
        mailtostring.Append("mailto:bugreport@mailbox.example")
        mailtostring.Append(subjects)
        mailtostring.Append(bodys)
        Call SendMail(mailtostring.ToString)
        CreateObject("WScript.Shell").Run("""" & AppPath & """")
        BTN_SendReport.Visible = False
    End Sub

    Private Sub BTN_Terminate_Click(sender As Object, e As EventArgs) Handles BTN_Terminate.Click

        ErrTerm = True
        Call Play_Click()

        AppExit = True

        NetLog_Stop()
        JournalCheckDelay.Stop()
        ' The shopping list and the signals are saved only when there is something to save.
        If AzShopping > 0 Then Panel_Shopping.Save_ShopList(AppPath & "\Shop\autosave.tsl")
        If FSSSignals.Count > 0 Then Call Save_FSSSignals(AppPath & "\Signals.velrelin")

        Call Save_VELRELIN_config()

        Player.LastSessionPlayed = LastEDSessionStarted

        ' Adds the whole minutes since VELRELINStartTime, measured in UTC.
        Player.VELRELINTime += DateAndTime.DateDiff(DateInterval.Minute, VELRELINStartTime, DateTime.UtcNow)
        If AzHistory = 0 Then
            Call Save_History()
        Else

            ' History is saved only if the balance changed since the last row. For example, a last
            ' row of 1000 with a current balance of 1000 skips the save.
            If Player.BalanceTotal <> CDec(Ar_History(AzHistory, 2)) Then
                Call Save_History()
            End If
        End If
        ' Finds the current ship's row (from index 1) and adds this session's minutes to column 8.
        For i As Integer = 1 To AzPlayerShips
            If CurrentShip.ShipID = Ar_PlayerShips(i, 1) Then
                Ar_PlayerShips(i, 8) += DateAndTime.DateDiff(DateInterval.Minute, ShipTime, DateTime.UtcNow)
                Exit For
            End If
        Next
        Call Save_Player_Data()
        Call Export_Visited_StarSystems()

        If ClassicUI = True Then Panel_Classic.Unregister_HotKeys() Else Panel_MainUI.Unregister_HotKeys()

        VELRELIN_start = True

        ' Saved a second time so that the stored config follows the VELRELIN_start change.
        Call Save_VELRELIN_config()

        Try
            ' Ends the process with exit code -1, and an exception here is shown as a stack trace.
            Call Environment.Exit(-1)
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub
    Private Sub BTN_Continue_Click(sender As Object, e As EventArgs) Handles BTN_Continue.Click
        Call Play_Click()
        ErrCont = True
        Me.Hide()
    End Sub

End Class
