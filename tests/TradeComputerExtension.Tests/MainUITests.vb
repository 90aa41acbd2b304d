' The main panel and its event reporter, through their own routines: the spoken reports of the
' event reporter.
<Collection("Main program state")>
Public Class MainUITests

    ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "mainuitest_" & Guid.NewGuid().ToString("N"))
    ' The main panel as the program reaches it (its default instance).
    ReadOnly MainUI As Panel_MainUI = Global.Trade_Computer_Extension.My.MyProject.Forms.Panel_MainUI

    Sub New()
        Directory.CreateDirectory(Root)
        MD_VELRELIN_Vars.AppPath = Root
        MD_VELRELIN_Vars.ClassicUI = False
        MD_VELRELIN_Vars.VELRELIN_start = False
    End Sub

    ' Speech is on and a batch of reports has been spoken (here: dropped, as no speech engine
    ' answers): the speech timer ticks again for the reports that come later.
    <Fact>
    Sub Speech_AfterTheFirstBatch_TheSpeechTimerTicksAgain()
        Using reporter As New Panel_EventReporter()
            Assert.NotEqual(IntPtr.Zero, reporter.Handle)
            Dim ticks = 0
            AddHandler reporter.SpeechTimer.Tick, Sub() ticks += 1
            ' The batch is spoken on a worker thread, as the reporter's background worker does it.
            Dim speaker As New Threading.Thread(AddressOf reporter.TXT_Speak_Dowork)
            speaker.Start()
            speaker.Join()
            Dim until = Now.AddSeconds(3)
            Do Until ticks > 0 OrElse Now > until
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            Loop
            reporter.SpeechTimer.Stop()
            Assert.True(ticks > 0)
        End Using
    End Sub

End Class
