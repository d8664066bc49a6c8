' Speaks text aloud with one shared synthesizer, using the voice, speed and volume chosen on
' Form1. TTSL_FillComboBoxVoices turns each installed voice into a short label and fills a combo
' box with the labels. TTSL_SpeakText maps the selected label back to a voice name through
' TTSL_FindVoiceName before speaking. Each new utterance or setting change cancels whatever is
' still being spoken.
Imports System.ComponentModel
Imports System.Speech
Imports System.Speech.Synthesis


Module Module_TTS_Local
    Private ReadOnly TTSL As New System.Speech.Synthesis.SpeechSynthesizer

    Friend Sub TTSL_FillComboBoxVoices(cbox As ComboBox)
        ' A label takes the description's fifth word, the gender and the description's second
        ' word, so a description "A B C D E" from a female voice becomes "E Female B". Shorter
        ' descriptions are used whole.
        Dim v(TTSL.GetInstalledVoices().Count - 1) As String
        Dim i As Integer = 0
        For Each voice_ As InstalledVoice In TTSL.GetInstalledVoices()
            Dim names() As String
            names = voice_.VoiceInfo.Description.Split(" "c)
            If names.Length > 4 Then
                v(i) = names(4) & " " & voice_.VoiceInfo.Gender.ToString & " " & names(1)
            Else
                v(i) = voice_.VoiceInfo.Description
            End If
            i += 1
        Next
        ' Sorting orders the combo by label rather than by install order.
        Array.Sort(v)
        cbox.Items.Clear()
        For i = 0 To v.Length - 1
            cbox.Items.Add(v(i))
        Next
        cbox.SelectedIndex = 0
        TTSL.SetOutputToDefaultAudioDevice()
    End Sub

    Private Function TTSL_FindVoiceName(s As String) As String
        For Each voice_ As InstalledVoice In TTSL.GetInstalledVoices()
            ' t(2) is the third word of the label, which for built labels is the description's
            ' second word. The first voice whose description contains it is chosen, and "" means
            ' no match, as it does for a label of fewer than three words.
            Dim t() = s.Split(" "c)
            If t.Length > 2 AndAlso voice_.VoiceInfo.Description.Contains(t(2)) Then
                Return voice_.VoiceInfo.Name
            End If
        Next
        Return ""
    End Function

    Friend Sub TTSL_SetVolume(volume As Integer)
        ' Any speech still queued is dropped before the change, and the clamp keeps the value
        ' within the synthesizer's 0 to 100 volume range.
        TTSL_CancelSpeak()
        If volume < 0 Then volume = 0
        If volume > 100 Then volume = 100
        TTSL.Volume = volume
    End Sub
    Friend Sub TTSL_SetSpeed(speed As Integer)
        TTSL_CancelSpeak()
        ' The synthesizer's rate runs from -10 to 10, with 0 as normal speed.
        If speed < -10 Then speed = -10
        If speed > +10 Then speed = +10
        TTSL.Rate = speed
    End Sub

    Friend Sub TTSL_SpeakText(txt As String)
        Dim voiceName = TTSL_FindVoiceName(Form1.cbVoice.Text)
        ' When no voice matches the combo label, nothing is spoken.
        If voiceName = "" Then Exit Sub
        TTSL_SetSpeed(Form1.tkSpeed.Value)
        TTSL_SetVolume(Form1.tkVolume.Value)
        TTSL_CancelSpeak()
        TTSL.SelectVoice(voiceName)
        ' SpeakAsync returns at once, so TTSL_IsSpeaking can be polled to see when the speech
        ' ends.
        TTSL.SpeakAsync(txt)
    End Sub

    Friend Sub TTSL_CancelSpeak()
        If TTSL Is Nothing Then Exit Sub
        TTSL.SpeakAsyncCancelAll()
    End Sub

    Friend Function TTSL_IsSpeaking() As Boolean
        If TTSL Is Nothing Then Return False
        Return TTSL.State = Synthesis.SynthesizerState.Speaking
    End Function
End Module
