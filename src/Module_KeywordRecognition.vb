' Listens on the default microphone for one spoken keyword, taken from Form1's keyword box, and
' calls DICT_Start when the keyword is heard clearly. SR_Initialize builds a single-rule grammar
' of the keyword plus, optionally, similar-sounding phrases. It loads that grammar into a fresh
' en-US engine and starts continuous recognition, and KeywordRecog_StartRecognition and
' KeywordRecog_StopRecognition then switch listening on and off. Two module flags are shared:
' KeywordRecognitionWorking says the engine was built, has a grammar and has input, and
' KeywordRecognizing says an asynchronous recognition is running. OnSpeechRecognized accepts a
' result only when its text, confidence and spoken duration all pass.
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.Speech.Recognition

Module Module_KeywordRecognition

    ''' <summary>
    ''' SR_Initialize replaces this engine rather than reusing it, and it is Nothing until the first
    ''' SR_Initialize call.
    ''' </summary>
    Dim SRE As SpeechRecognitionEngine
    ''' <summary>
    ''' Uppercased keyword. The grammar phrases are uppercase too, so the recognized text can be
    ''' compared with it directly, and its length sets the accepted duration window.
    ''' </summary>
    Dim MainWord As String
    ''' <summary>
    ''' True only after an engine was created, given a grammar and attached to a microphone. While
    ''' False, start and stop leave the engine alone.
    ''' </summary>
    Friend KeywordRecognitionWorking As Boolean
    ''' <summary>
    ''' Prevents a second RecognizeAsync on an engine that is already running, which would raise
    ''' InvalidOperationException.
    ''' </summary>
    Dim KeywordRecognizing As Boolean

    ''' <summary>
    ''' Used for both the engine and the grammar so the two share one culture.
    ''' </summary>
    Private ReadOnly StrCulture As String = "en-US"

    Friend Sub SR_Initialize()
        ' Re-initializing stops and releases the previous engine before replacing it, so a new
        ' keyword, decoy setting or microphone takes effect on the next start.
        If SRE IsNot Nothing Then
            ' sometimes recheck, with an error change microphone propery
            KeywordRecog_StopRecognition()
            ' The handlers are removed before disposal so the discarded engine raises nothing into
            ' this module.
            RemoveHandler SRE.SpeechRecognized, AddressOf OnSpeechRecognized
            RemoveHandler SRE.SpeechHypothesized, AddressOf OnSpeechHypothesized
            SRE.Dispose()
            SRE = Nothing
        End If
        ' Stays False until the new engine is fully set up, so start and stop ignore it while it
        ' is being built.
        KeywordRecognitionWorking = False
        Try
            ' Throws when no recognizer for this culture is installed, which sends control to the
            ' message at the end of this method.
            SRE = New System.Speech.Recognition.SpeechRecognitionEngine(New System.Globalization.CultureInfo(StrCulture))
            ' Up to five alternates may be produced per phrase, but OnSpeechRecognized only uses
            ' the top result's text.
            SRE.MaxAlternates = 5
            ' A missing microphone is reported by the second attempt below.
            Try
                SRE.SetInputToDefaultAudioDevice()
            Catch ex As InvalidOperationException
            End Try

            Dim words As Choices = New Choices()

            ' The combo text is taken as typed or selected, and only an exact uppercase match to a
            ' case in AddMoreKeywords gets extra phrases.
            MainWord = (Form1.cbKeywords.Text).ToUpper
            words.Add(MainWord)

            ' The extra phrases give the engine other grammar entries to match near-misses
            ' against. A similar sound is then reported as one of them and rejected by the exact
            ' text check, instead of being forced onto the keyword.
            If Form1.Chk_KeywordHard.Checked Then
                AddMoreKeywords(words, MainWord)
            End If

            Dim gb As GrammarBuilder = New GrammarBuilder()
            gb.Culture = New System.Globalization.CultureInfo(StrCulture)
            gb.Append(words)

            ' If LoadGrammar throws, no handlers are attached and KeywordRecognitionWorking stays
            ' False.
            SRE.LoadGrammar(New Grammar(gb))
            AddHandler SRE.SpeechRecognized, AddressOf OnSpeechRecognized
            AddHandler SRE.SpeechHypothesized, AddressOf OnSpeechHypothesized

            Try
                SRE.SetInputToDefaultAudioDevice()
            Catch ex As Exception
                ' The engine and grammar are kept, but KeywordRecognitionWorking stays False, so
                ' listening cannot start until SR_Initialize runs again.
                MessageNoInputAudioDevice()
                Exit Sub
            End Try

            ' This must be set before starting, because KeywordRecog_StartRecognition exits while
            ' this flag is False.
            KeywordRecognitionWorking = True
            ' Starts continuous recognition, and each phrase heard raises OnSpeechRecognized.
            KeywordRecog_StartRecognition()

        Catch ex As Exception
            ' Any failure during setup ends here. The hint to add the English US language targets
            ' the case where the engine constructor finds no en-US recognizer, and a failure
            ' before the flag is set leaves start and stop inactive.
            Form_Messages.MessageShow("Error: " & ex.Message &
                vbCrLf & vbCrLf & "The keyword recognition will not work." &
                vbCrLf & vbCrLf & "Go to: Settings / Time & Language / Language and add ""English US""",
                "Message from GalbeNo", ContentAlignment.TopLeft)
        End Try

    End Sub

    ' Shown by the keyword listener and by dictation when no microphone can be attached.
    Friend Sub MessageNoInputAudioDevice()
        Form_Messages.MessageShow("Can not find an input audio device." & vbCrLf & vbCrLf &
                      "Please connect a microphone or enable it in the ""Sound recording"" panel.",
                      "Message from GalbeNo", ContentAlignment.TopLeft)
    End Sub

    ' Add keywords fuzzed as hard as possible
    ' Prefer adding only a few words similar to the main keyword rather than several words of different syllables
    Private Sub AddMoreKeywords(ByRef words As Choices, ByVal MainWord As String)
        ' The whole uppercased keyword is compared, so "MY DEAR" does not pick up the phrases of
        ' "MY DEAR FRIEND". A keyword with no matching case gets no extra phrases, and the grammar
        ' then holds the keyword alone.
        Select Case MainWord
            Case "MY DEAR FRIEND"
                words.Add({
                    "OOOOOOOOO",
                    "AS NEA ASRE",
                    "EB NERL FREE",
                    "MY DEAR",
                    "MY RRR",
                    "MY FRRR",
                    "MY FRIEND",
                    "MY FRARL",
                    "MY FOOD",
                    "MY EX",
                    "MY TAX",
                    "MY RRR",
                    "SNARL DARL",
                    "DARL FRARL",
                    "MY FRRR",
                    "MY END",
                    "MY AND",
                    "MY REND",
                    "MY EEERG",
                    "MY AAARG",
                    "MY OOORG",
                    "ARRD",
                    "FREND",
                    "REND",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                })
            Case "MY DEAR CHAT"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY",
                    "MY CCC",
                    "MY CHT",
                    "MY AAT",
                    "MY TT",
                    "MY CH",
                    "MY TAT",
                    "MY RAT",
                    "MY CAT",
                    "ARRD",
                    "ROBOT",
                    "OBOT",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                })
            Case "MY DEAR ALEXA"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY DEAR",
                    "MY DEAR",
                    "MY RRR",
                    "MY FRRR",
                    "MY ALEX",
                    "BOX",
                    "TEXT",
                    "AXEL",
                    "ESSEX",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX"
                })
            Case "MY DEAR ALEX"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY DEAR",
                    "MY RRR",
                    "MY FRRR",
                    "MY ALEX",
                    "BOX",
                    "TEXT",
                    "AXEL",
                    "ESSEX",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX"
                })
            Case "MY DEAR ROBOT"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY",
                    "MY RRR",
                    "MY FRRR",
                    "MY END",
                    "MY AND",
                    "MY REND",
                    "MY EEERG",
                    "MY ROOT",
                    "MY OOOT",
                    "ARRD",
                    "ROBOT",
                    "OBOT",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                })
            Case "MY DEAR FOX"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY DEAR FOOD",
                    "MY DEAR EX",
                    "MY DEAR TAX",
                    "MY DEAR RRR"
                    })
            Case "MY DEAR"
                words.Add({
                    "MY",
                    "DEAR",
                    "MY RAR",
                    "MY DERE",
                    "MY DAR",
                    "MY REAR",
                    "MY TAR",
                    "MY EEERG",
                    "MY AAARG",
                    "MY OOORG"
                    })
            Case "MY FRIEND"
                words.Add({
                    "MY",
                    "FRIEND",
                    "FREND",
                    "REND",
                    "MY REND",
                    "MYREND",
                    "MY FRRR",
                    "MY END",
                    "MY AND",
                    "MY EEERG",
                    "MY AAARG",
                    "MY OOORG"
                    })
            Case "MY ROBOT"
                words.Add({
                    "MY",
                    "ROBOT",
                    "ROB",
                    "BOT",
                    "MY BOT",
                    "MYROB",
                    "MY ROBOR",
                    "MY BROT",
                    "MY RORB",
                    "MY ROBR",
                    "MY TOBOR",
                    "MY EEERG",
                    "MY AAARG",
                    "MY OOORG"
                    })
            Case "MY CHAT"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY",
                    "CHAT",
                    "ARRD",
                    "ROBOT",
                    "OBOT",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                    })
            Case "MY ALEXA"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "ALEXA",
                    "BOX",
                    "TEXT",
                    "AXEL",
                    "ESSEX",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX"
                    })
            Case "MY ALEX"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "MY",
                    "ALEX",
                    "BOX",
                    "TEXT",
                    "AXEL",
                    "ESSEX",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX"
                    })
            Case "MY FOX"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "FOX"
                    })
            Case "CIAO ROBOT"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "CIAO",
                    "ROBOT",
                    "ARRD",
                    "OBOT",
                    "ROT",
                    "T",
                    "RRR"
                    })
            Case "FRIEND"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "ARRD",
                    "REND",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                    })
            Case "CHAT"
                words.Add({
                    "OOOOOOOOO",
                    "RRRRRRRRR",
                    "ARRD",
                    "ROBOT",
                    "OBOT",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                    })
            Case "ALEXA"
                words.Add({
                    "ALE",
                    "EXA",
                    "TEXT",
                    "EXEL",
                    "AXEL",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX",
                    "AUDIO DEVICE"
                    })
            Case "ALEX"
                words.Add({
                    "ALE",
                    "EXA",
                    "TEXT",
                    "EXEL",
                    "AXEL",
                    "EXCEL",
                    "INDEX",
                    "ENDEX",
                    "NDEX",
                    "DEX",
                    "XXXXX",
                    "AUDIO DEVICE"
                    })
            Case "ROBOT"
                words.Add({
                    "ARRD",
                    "OBOT",
                    "ROT",
                    "TT",
                    "T",
                    "RRR"
                    })
            Case "MAX"
                words.Add({
                    "MUX",
                    "MEX",
                    "TAX",
                    "RRR"
                    })
            Case "FOX"
                words.Add({
                    "FOOD",
                    "EX",
                    "TAX",
                    "RRR"
                    })
            Case "TGPT"
                words.Add({
                    "PPT",
                    "TRI",
                    "TP",
                    "GPT"
                    })
            Case "GPT"
                words.Add({
                    "PPT",
                    "TRI",
                    "TP",
                    "TTP",
                    "TTT",
                    "PT"
                    })
        End Select
    End Sub

    ''' <summary>
    ''' Both guards let this be called repeatedly: a running engine is left alone, and an engine
    ''' that failed setup is never touched.
    ''' </summary>
    Friend Sub KeywordRecog_StartRecognition()
        If KeywordRecognizing Then Exit Sub
        If Not KeywordRecognitionWorking Then Exit Sub
        ' Input is reattached on every start, so the current default device is used. With no
        ' device the keyword listener stays stopped until the next start.
        Try
            SRE.SetInputToDefaultAudioDevice()
        Catch ex As InvalidOperationException
            Exit Sub
        End Try
        ' Multiple mode keeps recognizing phrase after phrase until stopped, raising
        ' SpeechRecognized for each one.
        SRE.RecognizeAsync(RecognizeMode.Multiple)
        KeywordRecognizing = True
    End Sub
    Friend Sub KeywordRecog_StopRecognition()
        ' Cleared before the working check so that a later start is not blocked even when no
        ' engine was set up.
        KeywordRecognizing = False
        If Not KeywordRecognitionWorking Then Exit Sub
        ' RecognizeAsyncStop lets the current phrase finish, then RecognizeAsyncCancel ends the
        ' operation at once without waiting for it.
        SRE.RecognizeAsyncStop()
        SRE.RecognizeAsyncCancel()
    End Sub

    ' =======================================================================================
    '   (╯°□°)╯    Recognition Events
    ' =======================================================================================
    Private Sub OnSpeechRecognized(ByVal sender As Object,
         ByVal e As SpeechRecognizedEventArgs)

        ' Text of the best match, which is always one of the grammar phrases.
        Dim r As String = e.Result.Text
        Dim c As Single = e.Result.Confidence
        ' Length in milliseconds of the audio that produced the match.
        Dim t As Integer = CInt(e.Result.Audio.Duration.TotalMilliseconds)

        ' The accepted duration grows with keyword length. For "MY DEAR FRIEND" (14 characters)
        ' the window is 14*30+300 = 720 to 14*150+600 = 2700 ms, which rejects short noise bursts
        ' and drawn-out speech.
        Dim t1 As Integer = MainWord.Length * 30 + 300      ' min time
        Dim t2 As Integer = MainWord.Length * 150 + 600     ' max time

        ' Shows confidence, recognized text and duration against the window for every result,
        ' whether or not it triggers, so the thresholds can be tuned. For c = 0.734 the first line
        ' reads 73%.
        Form1.Txt_DebugInfo.Text = "Confidence " & (c * 100).ToString("0", GCI) & "%" & vbCrLf
        Form1.Txt_DebugInfo.Text += r & vbCrLf
        Form1.Txt_DebugInfo.Text += t.ToString() & " (" & t1.ToString() & "-" & t2.ToString() & ")"
        Form1.Txt_DebugInfo.Refresh()

        Dim AimConfidence As Single = Form1.tkConfidence.Value
        ' The trackbar gives a whole percent, and the result passes when its percent exceeds the
        ' target minus half a point. With a target of 70, c = 0.70 gives 70.5 and passes, while c
        ' = 0.695 gives 70.0 and fails.
        If c * 100 + 0.5 > AimConfidence Then         ' percent    *** check confidence range here
            ' When this box is unchecked the engine keeps listening and the debug text still
            ' updates, but nothing is started.
            If Form1.Chk_MicKeywordEnabled.Checked Then
                ' Only the keyword itself triggers. A match on any extra phrase from
                ' AddMoreKeywords is ignored, as is the keyword spoken outside the duration
                ' window.
                If r = MainWord And t > t1 And t < t2 Then
                    DICT_Start()
                End If
            End If
        End If
    End Sub
    Private Sub OnSpeechHypothesized(ByVal sender As Object,
        ByVal e As SpeechHypothesizedEventArgs)
    End Sub

End Module
