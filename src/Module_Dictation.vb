Imports System.Speech.Recognition

''' <summary>
''' Dictation listens for one phrase on its own en-US engine while the keyword listener is stopped.
''' The phrase runs a voice command, or becomes the question (and in phone mode is sent at once).
''' </summary>
Module Module_Dictation

    Dim DictSRE As SpeechRecognitionEngine

    Friend Sub DICT_Start()
        ' Chk_DICT stays checked while dictation runs.
        If Form1.Chk_DICT.Checked Then Exit Sub
        KeywordRecog_StopRecognition()
        Form1.Chk_DICT.Checked = True
        Form1.Lbl_SrMessage.Visible = True
        Sound_SpeechDictationStart2()
        Try
            If DictSRE Is Nothing Then
                DictSRE = New SpeechRecognitionEngine(New Globalization.CultureInfo("en-US"))
                DictSRE.LoadGrammar(New DictationGrammar())
                AddHandler DictSRE.SpeechRecognized, AddressOf OnDictationRecognized
            End If
            DictSRE.SetInputToDefaultAudioDevice()
            DictSRE.RecognizeAsync(RecognizeMode.Single)
        Catch ex As Exception
            MessageNoInputAudioDevice()
            DICT_Stop()
        End Try
    End Sub

    Friend Sub DICT_Stop()
        If DictSRE IsNot Nothing Then DictSRE.RecognizeAsyncCancel()
        Form1.Chk_DICT.Checked = False
        Form1.Lbl_SrMessage.Visible = False
        Sound_SpeechDictationStop()
        KeywordRecog_StartRecognition()
    End Sub

    Private Async Sub OnDictationRecognized(ByVal sender As Object, ByVal e As SpeechRecognizedEventArgs)
        DICT_Stop()
        If DecodeVoiceCommands(e.Result.Text) Then Exit Sub
        Form1.TextBox1.Text = e.Result.Text
        If Form1.ChkPhone.Checked Then Await Form1.SendQuestion()
    End Sub

End Module
