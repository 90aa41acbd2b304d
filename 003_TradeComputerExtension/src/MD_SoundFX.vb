''' <summary>
''' Plays interface sound effects from WAV files in the WAV subfolder of the application path, with
''' one routine per sound. Every routine except Play_Init first checks the shared SoundOn flag, so
''' the init sound plays even when sounds are switched off. Each routine then checks that its file
''' exists and does nothing if it is missing. Background mode returns at once, and a new
''' My.Computer.Audio.Play call stops any sound still playing, so quick clicks cut earlier sounds
''' short.
''' </summary>
Module MD_SoundFX

#Region "Panels"
    Public Sub Play_Init()
        If IO.File.Exists(AppPath & "\WAV\" & "Init.wav") Then
            My.Computer.Audio.Play(AppPath & "\WAV\" & "Init.wav", AudioPlayMode.Background)
        End If
    End Sub
    Public Sub Play_Click()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "Click.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "Click.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Open_Click()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "Open.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "Open.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Close_Click()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "Hide.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "Hide.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Slide_in()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "SlideIn.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "SlideIn.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Slide_out()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "SlideOut.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "SlideOut.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub EDMC_Click()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "EDMC.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "EDMC.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Play_Highlight()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "Highlight.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "Highlight.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Play_Menu()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "menu.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "menu.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
    Public Sub Play_List()
        If SoundOn = True Then
            If IO.File.Exists(AppPath & "\WAV\" & "Lists.wav") Then
                My.Computer.Audio.Play(AppPath & "\WAV\" & "Lists.wav", AudioPlayMode.Background)
            End If
        End If
    End Sub
#End Region

End Module
