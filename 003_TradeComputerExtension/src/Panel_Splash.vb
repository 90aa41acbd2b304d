''' <summary>
''' Splash form that loads invisible and centred horizontally on the screen area, then fades in
''' while sliding down once shown. Load hooks the timer, becoming visible starts it, and the first
''' tick stops it and runs the animation.
''' </summary>
Public Class Panel_Splash

    'SPLASH SCREEN
    Dim SlideSplash As New Timer With {.Interval = 100}

    Private Sub SplashScreen1_Load(sender As Object, e As EventArgs) Handles Me.Load
        AddHandler SlideSplash.Tick, AddressOf Splash_IN
        ChangeColor(Me)
        Me.Opacity = 0
        Me.Left = (ScreenSize.X + ScreenSize.Width / 2) - (Me.Width / 2)
    End Sub

    Private Sub Panel_Splash_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            SlideSplash.Start()
        End If
    End Sub

    Public Sub Splash_IN()

        SlideSplash.Stop()
        Me.Top = ScreenSize.Y - 40
        ' Twenty 25 ms steps raise opacity by 0.05 and move the form 40 pixels down in total,
        ' ending at ScreenSize.Y.
        For i = 1 To 20
            Me.Opacity = i / 20
            Me.Top = Me.Top + 2
            Me.Refresh()
            Application.DoEvents()
            Threading.Thread.Sleep(25)
        Next
        Me.Opacity = 1

    End Sub

End Class
