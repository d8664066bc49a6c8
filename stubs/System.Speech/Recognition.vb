' Stand-in for the framework's System.Speech, used when building off Windows (speech synthesis
' through espeak-ng, recognition from the text file named by SPEECH_MIC_FILE). This file: recognition.
Namespace System.Speech.Recognition

    Public Enum RecognizeMode
        [Single]
        Multiple
    End Enum

    Public Class Choices
        Friend ReadOnly Items As New List(Of String)

        Public Sub Add(ParamArray phrases() As String)
            If phrases Is Nothing Then Throw New ArgumentNullException(NameOf(phrases))
            Items.AddRange(phrases)
        End Sub
    End Class

    Public Class GrammarBuilder
        Friend ReadOnly Parts As New List(Of Choices)

        Public Property Culture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentUICulture

        Public Sub Append(alternateChoices As Choices)
            If alternateChoices Is Nothing Then Throw New ArgumentNullException(NameOf(alternateChoices))
            Parts.Add(alternateChoices)
        End Sub
    End Class

    ''' <summary>The phrases a grammar accepts: one phrase from each appended Choices, in order.</summary>
    Public Class Grammar
        Private ReadOnly phrases As New List(Of String)

        Protected Sub New()
        End Sub

        Public Sub New(builder As GrammarBuilder)
            If builder Is Nothing Then Throw New ArgumentNullException(NameOf(builder))
            Dim seqs As IEnumerable(Of String) = {""}
            For Each part In builder.Parts
                Dim p = part
                seqs = seqs.SelectMany(Function(s) p.Items.Select(Function(w) (s & " " & w).Trim()))
            Next
            phrases.AddRange(seqs.Where(Function(s) s <> ""))
        End Sub

        ' The grammar's own spelling of the heard text, or Nothing when it is not in the grammar.
        Friend Overridable Function Match(heard As String) As String
            Return phrases.FirstOrDefault(Function(s) String.Equals(s, heard, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class DictationGrammar
        Inherits Grammar

        Public Sub New()
        End Sub

        Friend Overrides Function Match(heard As String) As String
            Return heard
        End Function
    End Class

    Public Class RecognizedAudio
        Friend Sub New(duration As TimeSpan)
            Me.Duration = duration
        End Sub
        Public ReadOnly Property Duration As TimeSpan
    End Class

    Public Class RecognitionResult
        Friend Sub New(text As String, confidence As Single, audio As RecognizedAudio)
            Me.Text = text
            Me.Confidence = confidence
            Me.Audio = audio
        End Sub
        Public ReadOnly Property Text As String
        Public ReadOnly Property Confidence As Single
        Public ReadOnly Property Audio As RecognizedAudio
    End Class

    Public MustInherit Class RecognitionEventArgs
        Inherits EventArgs
        Friend Sub New(result As RecognitionResult)
            Me.Result = result
        End Sub
        Public ReadOnly Property Result As RecognitionResult
    End Class

    Public Class SpeechRecognizedEventArgs
        Inherits RecognitionEventArgs
        Friend Sub New(result As RecognitionResult)
            MyBase.New(result)
        End Sub
    End Class

    Public Class SpeechHypothesizedEventArgs
        Inherits RecognitionEventArgs
        Friend Sub New(result As RecognitionResult)
            MyBase.New(result)
        End Sub
    End Class

    ''' <summary>
    ''' The "microphone" is the text file named by SPEECH_MIC_FILE. While recognizing, lines appended
    ''' to it (TEXT|CONFIDENCE|MILLISECONDS, ending in a newline) are heard, one utterance a line.
    ''' </summary>
    Public Class SpeechRecognitionEngine
        Implements IDisposable

        Private ReadOnly gate As New Object()
        Private ReadOnly grammars As New List(Of Grammar)
        Private inputPath As String
        Private recognizing As Boolean
        ' Bumped by every start, stop and cancel; a listening thread or a posted event whose
        ' generation is no longer current does nothing.
        Private generation As Integer

        Public Sub New(culture As System.Globalization.CultureInfo)
            ' The framework's constructor throws ArgumentException when no installed recognizer
            ' supports the culture; this stub only stores it.
            Me.Culture = culture
        End Sub

        Friend ReadOnly Property Culture As System.Globalization.CultureInfo
        ''' <summary>
        ''' Only stored in this stub: results never carry alternates, whereas the framework's engine
        ''' returns up to this many in RecognitionResult.Alternates.
        ''' </summary>
        Public Property MaxAlternates As Integer = 10

        Public Event SpeechRecognized As EventHandler(Of SpeechRecognizedEventArgs)
        Public Event SpeechHypothesized As EventHandler(Of SpeechHypothesizedEventArgs)

        Public Sub SetInputToDefaultAudioDevice()
            Dim path = Environment.GetEnvironmentVariable("SPEECH_MIC_FILE")
            If String.IsNullOrEmpty(path) OrElse Not System.IO.File.Exists(path) Then
                Throw New InvalidOperationException("No audio input is supplied to this recognizer (SPEECH_MIC_FILE names no file).")
            End If
            SyncLock gate
                inputPath = path
            End SyncLock
        End Sub

        Public Sub LoadGrammar(grammar As Grammar)
            If grammar Is Nothing Then Throw New ArgumentNullException(NameOf(grammar))
            SyncLock gate
                grammars.Add(grammar)
            End SyncLock
        End Sub

        Public Sub RecognizeAsync(mode As RecognizeMode)
            Dim gen As Integer, path As String, start As Long
            SyncLock gate
                If recognizing Then Throw New InvalidOperationException("Cannot perform this operation while the recognizer is doing recognition.")
                If inputPath Is Nothing Then Throw New InvalidOperationException("No audio input is supplied to this recognizer.")
                path = inputPath
                start = If(System.IO.File.Exists(path), New System.IO.FileInfo(path).Length, 0L)
                recognizing = True
                generation += 1
                gen = generation
            End SyncLock
            Dim context = System.Threading.SynchronizationContext.Current
            Dim t As New System.Threading.Thread(Sub() Listen(gen, path, start, mode, context))
            t.IsBackground = True
            t.Name = "SpeechRecognitionEngine"
            t.Start()
        End Sub

        Public Sub RecognizeAsyncStop()
            EndListening()
        End Sub

        ''' <summary>
        ''' Cancel does the same as RecognizeAsyncStop here; in the framework, Stop lets the
        ''' recognition under way finish, while Cancel ends it at once.
        ''' </summary>
        Public Sub RecognizeAsyncCancel()
            EndListening()
        End Sub

        Private Sub EndListening()
            SyncLock gate
                recognizing = False
                generation += 1
            End SyncLock
        End Sub

        Private Function IsCurrent(gen As Integer) As Boolean
            SyncLock gate
                Return generation = gen
            End SyncLock
        End Function

        Private Sub Listen(gen As Integer, path As String, offset As Long, mode As RecognizeMode,
                           context As System.Threading.SynchronizationContext)
            Dim carry As New List(Of Byte)
            While IsCurrent(gen)
                System.Threading.Thread.Sleep(50)
                Try
                    Using fs As New System.IO.FileStream(path, System.IO.FileMode.Open, System.IO.FileAccess.Read,
                                                         System.IO.FileShare.ReadWrite Or System.IO.FileShare.Delete)
                        If fs.Length < offset Then offset = 0 : carry.Clear() ' truncated: read it anew
                        fs.Seek(offset, System.IO.SeekOrigin.Begin)
                        Dim fresh As New System.IO.MemoryStream()
                        fs.CopyTo(fresh)
                        offset += fresh.Length
                        carry.AddRange(fresh.ToArray())
                    End Using
                Catch ex As Exception
                    Continue While ' the file is missing for a moment: try again on the next tick
                End Try
                Dim lastNewline = carry.LastIndexOf(CByte(10))
                If lastNewline < 0 Then Continue While
                Dim text = System.Text.Encoding.UTF8.GetString(carry.ToArray(), 0, lastNewline)
                carry.RemoveRange(0, lastNewline + 1)
                For Each line In text.Split(ControlChars.Lf)
                    If Not IsCurrent(gen) Then Return
                    Dim result = Recognize(line)
                    ' A line that no grammar accepts is dropped with no event, where the
                    ' framework's engine raises SpeechRecognitionRejected.
                    If result Is Nothing Then Continue For
                    If mode = RecognizeMode.Single Then
                        SyncLock gate
                            If generation <> gen Then Return
                            recognizing = False
                        End SyncLock
                    End If
                    Dim raise As System.Threading.SendOrPostCallback =
                        Sub(state)
                            ' Hypothesized fires once, with the final result, just before
                            ' Recognized; the framework raises it for partial hypotheses while
                            ' audio is still coming in.
                            If IsCurrent(gen) Then RaiseEvent SpeechHypothesized(Me, New SpeechHypothesizedEventArgs(result))
                            If IsCurrent(gen) Then RaiseEvent SpeechRecognized(Me, New SpeechRecognizedEventArgs(result))
                        End Sub
                    If context Is Nothing Then raise(Nothing) Else context.Post(raise, Nothing)
                    If mode = RecognizeMode.Single Then Return
                Next
            End While
        End Sub

        ' One line "TEXT|CONFIDENCE|MILLISECONDS"; Nothing when malformed or not in any grammar.
        Private Function Recognize(line As String) As RecognitionResult
            Dim f = line.TrimEnd(ControlChars.Cr).Split("|"c)
            If f.Length < 3 Then Return Nothing
            Dim heard = String.Join("|", f, 0, f.Length - 2).Trim()
            Dim inv = System.Globalization.CultureInfo.InvariantCulture
            Dim conf As Single, ms As Double
            If heard = "" OrElse
               Not Single.TryParse(f(f.Length - 2).Trim(), System.Globalization.NumberStyles.Float, inv, conf) OrElse
               Not Double.TryParse(f(f.Length - 1).Trim(), System.Globalization.NumberStyles.Float, inv, ms) OrElse
               Not (ms >= 0 AndAlso ms < 1.0E+12) OrElse Single.IsNaN(conf) Then Return Nothing
            Dim loaded As Grammar()
            SyncLock gate
                loaded = grammars.ToArray()
            End SyncLock
            ' A phrase from a fixed grammar wins over dictation, whatever the loading order.
            Dim phrase = loaded.Where(Function(g) TypeOf g IsNot DictationGrammar).
                Select(Function(g) g.Match(heard)).FirstOrDefault(Function(s) s IsNot Nothing)
            If phrase Is Nothing Then
                phrase = loaded.OfType(Of DictationGrammar)().Select(Function(g) g.Match(heard)).FirstOrDefault()
            End If
            If phrase Is Nothing Then Return Nothing
            Return New RecognitionResult(phrase, conf, New RecognizedAudio(TimeSpan.FromMilliseconds(ms)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            EndListening()
        End Sub
    End Class

End Namespace
