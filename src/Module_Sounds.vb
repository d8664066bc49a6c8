''' <summary>
''' Plays the embedded WAV resources that go with program events, such as errors, clicks, dictation
''' and speech output. Several events share the same sound. Every method except
''' Sound_SpeechDictationStart2 returns at once while the sound plays. Because My.Computer.Audio
''' plays one sound at a time, a new sound stops any sound that is still playing.
''' </summary>
Module Module_Sounds
    ' --------------------------------------------------------------------------------------------
    ' Play wav sounds
    ' --------------------------------------------------------------------------------------------
    Private Sub Play(s As IO.Stream)
        ' Returns at once and plays the sound in the background.
        My.Computer.Audio.Play(s, AudioPlayMode.Background)
    End Sub
    Private Sub PlayAndWait(s As IO.Stream)
        ' Blocks the calling thread until the whole clip has played.
        My.Computer.Audio.Play(s, AudioPlayMode.WaitToComplete)
    End Sub
    Friend Sub Sound_Error()
        Play(My.Resources.Bung)
    End Sub
    Friend Sub Sound_StartPhoneCall()
        Play(My.Resources.TuDann)
    End Sub
    Friend Sub Sound_ActionExecuted()
        Play(My.Resources.TuDa)
    End Sub
    Friend Sub Sound_SpeechDictationStart1()
        Play(My.Resources.TiDi)
    End Sub
    Friend Sub Sound_SpeechDictationStart2()
        ' This is the only sound that blocks, so the caller goes on only after the clip has ended.
        PlayAndWait(My.Resources.TiDa)
    End Sub
    Friend Sub Sound_SpeechDictationStop()
        Play(My.Resources.Bup1)
    End Sub
    Friend Sub Sound_TTSstart()
        ' Uses the same sound as the start of dictation.
        Play(My.Resources.TiDi)
    End Sub
    Friend Sub Sound_TTSstop()
        ' Uses the same sound as the end of dictation.
        Play(My.Resources.Bup1)
    End Sub
    Friend Sub Sound_SaveLoadWithButtonRight()
        Play(My.Resources.Selected)
    End Sub
    Friend Sub Sound_ReplaceAll()
        Play(My.Resources.Selected)
    End Sub
    ' --------------------------------------------------------------------------------------------
    ' Play wav clicks
    ' --------------------------------------------------------------------------------------------
    Friend Sub Sound_Click1()
        Play(My.Resources.Click2a)
    End Sub
    Friend Sub Sound_Click2()
        Play(My.Resources.GeigerClick)
    End Sub

End Module
