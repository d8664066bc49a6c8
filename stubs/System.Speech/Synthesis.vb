' Stand-in for the framework's System.Speech, used when building off Windows (speech synthesis
' through espeak-ng, recognition from the text file named by SPEECH_MIC_FILE). This file: synthesis.
Namespace System.Speech.Synthesis

    Public Enum VoiceGender
        NotSet
        Male
        Female
        Neutral
    End Enum

    Public Enum SynthesizerState
        Ready
        Speaking
        Paused
    End Enum

    ''' <summary>One espeak-ng voice. Name is espeak-ng's VoiceName; EspeakVoice is what -v takes.</summary>
    Public Class VoiceInfo
        Friend Sub New(name As String, language As String, gender As VoiceGender, espeakVoice As String)
            Me.Name = name
            Me.Gender = gender
            Me.EspeakVoice = espeakVoice
            ' Callers split this on single spaces: word 2 is the name, word 5 the language.
            Me.Description = "espeak-ng " & name & " voice, language " & language
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property Description As String
        Public ReadOnly Property Gender As VoiceGender
        Friend ReadOnly Property EspeakVoice As String
    End Class

    Public Class InstalledVoice
        Friend Sub New(info As VoiceInfo)
            VoiceInfo = info
        End Sub
        Public ReadOnly Property VoiceInfo As VoiceInfo
    End Class

    ''' <summary>
    ''' Speaks by running espeak-ng once per prompt, the text given on its standard input. Prompts
    ''' queue behind each other; SpeakAsyncCancelAll kills the running one and drops the queue.
    ''' </summary>
    Public Class SpeechSynthesizer
        Implements IDisposable

        Private Const Program As String = "espeak-ng"
        Private Shared voicesCache As System.Collections.ObjectModel.ReadOnlyCollection(Of InstalledVoice)
        Private ReadOnly gate As New Object()
        Private ReadOnly pending As New Queue(Of KeyValuePair(Of System.Diagnostics.Process, String))
        Private current As System.Diagnostics.Process
        Private selected As VoiceInfo
        Private volumeValue As Integer = 100
        Private rateValue As Integer = 0

        Public Function GetInstalledVoices() As System.Collections.ObjectModel.ReadOnlyCollection(Of InstalledVoice)
            SyncLock GetType(SpeechSynthesizer)
                If voicesCache Is Nothing Then voicesCache = ReadVoices().AsReadOnly()
                Return voicesCache
            End SyncLock
        End Function

        ' Parses the table of `espeak-ng --voices`: Pty, Language, Age/Gender, VoiceName, File,
        ' Other languages. No espeak-ng (or any failure) gives an empty list.
        Private Shared Function ReadVoices() As List(Of InstalledVoice)
            Dim found As New List(Of VoiceInfo)
            Try
                Dim psi As New System.Diagnostics.ProcessStartInfo(Program, "--voices") With {
                    .UseShellExecute = False, .CreateNoWindow = True,
                    .RedirectStandardOutput = True, .RedirectStandardError = True,
                    .StandardOutputEncoding = System.Text.Encoding.UTF8}
                Using p = System.Diagnostics.Process.Start(psi)
                    p.BeginErrorReadLine()
                    Dim lines = p.StandardOutput.ReadToEnd().Split(ControlChars.Lf)
                    p.WaitForExit()
                    For Each line In lines.Skip(1)
                        Dim f = line.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr}, StringSplitOptions.RemoveEmptyEntries)
                        If f.Length < 5 OrElse f(4).StartsWith("mb/") Then Continue For
                        If found.Exists(Function(v) v.Name = f(3)) Then Continue For
                        Dim g = VoiceGender.NotSet
                        If f(2).EndsWith("/M") Then g = VoiceGender.Male
                        If f(2).EndsWith("/F") Then g = VoiceGender.Female
                        found.Add(New VoiceInfo(f(3), f(1), g, f(4)))
                    Next
                End Using
            Catch ex As Exception
                found.Clear()
            End Try
            ' Shorter names first: callers take the first voice whose Description contains a name,
            ' so "Greek" must come before "Greek_(Ancient)" and "Malay" before "Malayalam".
            Return found.OrderBy(Function(v) v.Name.Length).ThenBy(Function(v) v.Name, StringComparer.Ordinal).
                Select(Function(v) New InstalledVoice(v)).ToList()
        End Function

        Public Sub SetOutputToDefaultAudioDevice()
            ' espeak-ng plays to the default audio device unless told to write a file.
        End Sub

        Public Property Volume As Integer
            Get
                Return volumeValue
            End Get
            Set(value As Integer)
                If value < 0 OrElse value > 100 Then Throw New ArgumentOutOfRangeException(NameOf(Volume))
                volumeValue = value
            End Set
        End Property

        Public Property Rate As Integer
            Get
                Return rateValue
            End Get
            Set(value As Integer)
                If value < -10 OrElse value > 10 Then Throw New ArgumentOutOfRangeException(NameOf(Rate))
                rateValue = value
            End Set
        End Property

        Public Sub SelectVoice(name As String)
            Dim v = GetInstalledVoices().FirstOrDefault(Function(iv) iv.VoiceInfo.Name = name)
            If v Is Nothing Then Throw New ArgumentException("Cannot set voice. No matching voice is installed or the voice was disabled.", NameOf(name))
            selected = v.VoiceInfo
        End Sub

        ' Speaking from SpeakAsync until the last queued espeak-ng has exited. Process members are
        ' never used with the gate held: Mono raises Exited from inside them, and OnExited takes it.
        Public ReadOnly Property State As SynthesizerState
            Get
                SyncLock gate
                    Return If(current IsNot Nothing, SynthesizerState.Speaking, SynthesizerState.Ready)
                End SyncLock
            End Get
        End Property

        ' Words per minute: Rate 0 is espeak-ng's default 175, -10 its slowest 80, +10 its fastest 450.
        Private Function Speed() As Integer
            If rateValue >= 0 Then Return CInt(Math.Round(175 + rateValue * 27.5))
            Return CInt(Math.Round(175 + rateValue * 9.5))
        End Function

        Public Sub SpeakAsync(textToSpeak As String)
            If textToSpeak Is Nothing Then Throw New ArgumentNullException(NameOf(textToSpeak))
            Dim args = "-b 1 -a " & volumeValue & " -s " & Speed() & " --stdin"
            If selected IsNot Nothing Then args = "-v """ & selected.EspeakVoice & """ " & args
            Dim p As New System.Diagnostics.Process()
            p.StartInfo = New System.Diagnostics.ProcessStartInfo(Program, args) With {
                .UseShellExecute = False, .CreateNoWindow = True, .RedirectStandardInput = True}
            p.EnableRaisingEvents = True
            AddHandler p.Exited, AddressOf OnExited
            Dim job As KeyValuePair(Of System.Diagnostics.Process, String)
            SyncLock gate
                pending.Enqueue(New KeyValuePair(Of System.Diagnostics.Process, String)(p, textToSpeak))
                If current IsNot Nothing Then Return
                job = TakeNext()
            End SyncLock
            Run(job)
        End Sub

        ' With the gate held: makes the next queued prompt current (Key is Nothing when none is left).
        Private Function TakeNext() As KeyValuePair(Of System.Diagnostics.Process, String)
            Dim job As KeyValuePair(Of System.Diagnostics.Process, String) = Nothing
            If pending.Count > 0 Then job = pending.Dequeue()
            current = job.Key
            Return job
        End Function

        ' Starts espeak-ng and hands it the text; a prompt that cannot start is skipped.
        Private Sub Run(job As KeyValuePair(Of System.Diagnostics.Process, String))
            While job.Key IsNot Nothing
                Try
                    job.Key.Start()
                Catch ex As Exception
                    SyncLock gate
                        If job.Key IsNot current Then Return
                        job = TakeNext()
                    End SyncLock
                    Continue While
                End Try
                Dim cancelled As Boolean
                SyncLock gate
                    cancelled = job.Key IsNot current
                End SyncLock
                Try
                    If cancelled Then job.Key.Kill() : Return ' SpeakAsyncCancelAll came in meanwhile
                    Dim bytes = New System.Text.UTF8Encoding(False).GetBytes(job.Value)
                    job.Key.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                    job.Key.StandardInput.Close()
                Catch ex As Exception
                    ' It died or was cancelled before reading everything; Exited moves on.
                End Try
                Return
            End While
        End Sub

        Private Sub OnExited(sender As Object, e As EventArgs)
            Dim job As KeyValuePair(Of System.Diagnostics.Process, String) = Nothing
            SyncLock gate
                If sender Is current Then job = TakeNext()
            End SyncLock
            DirectCast(sender, System.Diagnostics.Process).Dispose()
            Run(job)
        End Sub

        Public Sub SpeakAsyncCancelAll()
            Dim p As System.Diagnostics.Process
            SyncLock gate
                pending.Clear()
                p = current
                current = Nothing
            End SyncLock
            If p Is Nothing Then Return
            Try
                p.Kill()
                p.WaitForExit(1000)
            Catch ex As Exception
                ' It had ended already, or had not started yet.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            SpeakAsyncCancelAll()
        End Sub
    End Class

End Namespace
