''' <summary>
''' Drives the keyword listener, dictation and speech output of the one running program through the
''' App helpers. Each test writes utterances as "phrase|confidence|number" lines into the microphone
''' file, then polls controls or the debug text on the program's thread until the reaction shows.
''' All tests share that program, so a test that changes the keyword, a checkbox, PATH or the
''' microphone variable puts it back in a Finally block.
''' </summary>
Public Class SpeechTests

    Private Shared Function DebugInfo() As String
        Return App.Get(Function() App.Form1.Txt_DebugInfo.Text)
    End Function

    Private Shared Sub SetKeywordSwitch(switchOn As Boolean)
        ' A click flips the box through its Click handler, as the user does, so it is sent only
        ' when the box differs from the wanted state; an unconditional click would switch it off
        ' when it is already on.
        If App.Get(Function() App.Form1.Chk_MicKeywordEnabled.Checked) <> switchOn Then App.Click(Function() App.Form1.Chk_MicKeywordEnabled)
    End Sub

    ' Says an utterance and waits until the keyword listener has written it in Dict. info.
    Private Shared Sub SayAndWait(utterance As String)
        App.Say(utterance)
        ' The third field, e.g. "1200" from "MY DEAR FRIEND|0.95|1200", is what the listener
        ' writes at the start of a line before " ("; each SayAndWait call here uses a new number,
        ' so the wait cannot match an older entry.
        Dim ms = utterance.Split("|"c)(2)
        App.WaitFor(Function() App.Form1.Txt_DebugInfo.Text.Contains(vbLf & ms & " ("))
    End Sub

    <Fact>
    Public Sub Keyword_StartsDictation_AndTheNextPhraseBecomesTheQuestion()
        SetKeywordSwitch(True)
        App.Say("MY DEAR FRIEND|0.95|1200")
        App.WaitFor(Function() App.Form1.Lbl_SrMessage.Visible AndAlso App.Form1.Chk_DICT.Checked)
        Assert.StartsWith("Confidence 95%", DebugInfo())
        App.Say("what time is it|0.9|1500")
        App.WaitFor(Function() App.Form1.TextBox1.Text = "what time is it")
        Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked OrElse App.Form1.Lbl_SrMessage.Visible))
    End Sub

    <Fact>
    Public Sub Keyword_StartsNoDictation_UnderTheConfidence_OutsideTheTime_SwitchedOff_OrAsADecoy()
        SetKeywordSwitch(True)
        ' 0.89 lies below the 0.95 used above, and 720 and 2700 lie either side of the 1200 that
        ' started dictation; each is still logged, so SayAndWait returns before the check.
        For Each utterance In {"MY DEAR FRIEND|0.89|1201", "MY DEAR FRIEND|0.95|720", "MY DEAR FRIEND|0.95|2700"}
            SayAndWait(utterance)
            Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked), utterance)
        Next
        SetKeywordSwitch(False)
        SayAndWait("MY DEAR FRIEND|0.95|1202")
        Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked))
        SetKeywordSwitch(True)
        ' With Chk_KeywordHard checked, "MY DEAR" alone is logged with its number on the next line
        ' but starts no dictation; the Finally unchecks it for the later tests.
        App.Run(Sub() App.Form1.Chk_KeywordHard.Checked = True)
        Try
            SayAndWait("MY DEAR|0.95|1203")
            Assert.Contains("MY DEAR" & vbCrLf & "1203", DebugInfo())
            Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked))
        Finally
            App.Run(Sub() App.Form1.Chk_KeywordHard.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub KeywordChange_TakesEffect()
        SetKeywordSwitch(True)
        ' The running listener has to pick up the new keyword; whatever happens, index 0 is
        ' selected again afterwards.
        App.Run(Sub() App.Form1.cbKeywords.SelectedItem = "MY ROBOT")
        Try
            App.Say("MY ROBOT|0.95|1000")
            App.WaitFor(Function() App.Form1.Chk_DICT.Checked)
            App.Click(Function() App.Form1.Chk_DICT)
            Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked OrElse App.Form1.Lbl_SrMessage.Visible))
        Finally
            App.Run(Sub() App.Form1.cbKeywords.SelectedIndex = 0)
        End Try
    End Sub

    <Fact>
    Public Sub Dictation_WithoutMicrophone_SaysSoAndStops()
        Environment.SetEnvironmentVariable("SPEECH_MIC_FILE", App.MicFile & ".missing")
        Dim message As Form = Nothing
        Dim clicked As Action = Nothing
        Try
            ' ClickLater, because the click opens a modal message and a blocking Invoke would not
            ' return until it closes.
            clicked = App.ClickLater(Function() App.Form1.Chk_DICT)
            App.WaitFor(Function() Application.OpenForms.OfType(Of GalbeNo.Form_Messages)().Any(Function(f) f.Visible))
            message = App.Get(Function() Application.OpenForms.OfType(Of GalbeNo.Form_Messages)().First())
            Assert.Contains("Can not find an input audio device", App.Get(Function() message.Controls(0).Text))
        Finally
            ' The microphone is still gone when dictation hands back to the keyword listener.
            Try
                ' Single-line If: both the Close and the clicked() wait run only when the message
                ' appeared, and clicked() rethrows anything the click handler threw.
                If message IsNot Nothing Then App.Run(Sub() message.Close()) : clicked()
            Finally
                Environment.SetEnvironmentVariable("SPEECH_MIC_FILE", App.MicFile)
            End Try
        End Try
        Assert.False(App.Get(Function() App.Form1.Chk_DICT.Checked OrElse App.Form1.Lbl_SrMessage.Visible))
    End Sub

    <Fact>
    Public Sub KeywordChange_WithoutMicrophone_LeavesNoListenerRunning_UntilASetupSucceeds()
        SetKeywordSwitch(True)
        Environment.SetEnvironmentVariable("SPEECH_MIC_FILE", App.MicFile & ".missing")
        Dim message As Form = Nothing
        Try
            ' The click changes the keyword and so needs a new listener setup, which fails without
            ' the microphone and shows a message.
            Dim clicked = App.ClickLater(Function() App.Form1.Chk_KeywordHard)
            App.WaitFor(Function() Application.OpenForms.OfType(Of GalbeNo.Form_Messages)().Any(Function(f) f.Visible))
            message = App.Get(Function() Application.OpenForms.OfType(Of GalbeNo.Form_Messages)().First())
            App.Run(Sub() message.Close())
            clicked()
        Finally
            Environment.SetEnvironmentVariable("SPEECH_MIC_FILE", App.MicFile)
        End Try
        ' The failed setup started nothing, and the end of dictation starts nothing either.
        App.Run(Sub() GalbeNo.DICT_Stop())
        App.Say("MY DEAR FRIEND|0.95|1204")
        ' A fixed second rather than WaitFor, since the check is for something that must not
        ' appear.
        Threading.Thread.Sleep(1000)
        Assert.DoesNotContain("1204", DebugInfo())
        ' Unchecking with the microphone back runs a setup that succeeds, so 1205 starts
        ' dictation, and the click after ends it.
        App.Run(Sub() App.Form1.Chk_KeywordHard.Checked = False)
        App.Say("MY DEAR FRIEND|0.95|1205")
        App.WaitFor(Function() App.Form1.Chk_DICT.Checked)
        App.Click(Function() App.Form1.Chk_DICT)
    End Sub

    <Fact>
    Public Sub SpeakText_RunsEspeakNgWithTheChosenVoice()
        ' A wrapper first on PATH writes down each call, then hands it on to espeak-ng.
        Dim dir = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "espeak-calls")).FullName
        Dim log = IO.Path.Combine(dir, "calls.txt")
        IO.File.WriteAllText(log, "")
        Dim wrapper = IO.Path.Combine(dir, "espeak-ng")
        ' The script logs its arguments, then also copies standard input into the log while piping
        ' it to the real program, so text passed either way shows up.
        IO.File.WriteAllText(wrapper, "#!/bin/sh" & vbLf & "echo ""$@"" >> " & log & vbLf & "tee -a " & log & " | /usr/bin/espeak-ng ""$@""" & vbLf)
        Process.Start("chmod", "+x " & wrapper).WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dir & ":" & path)
        Try
            ' With no voice chosen nothing is spoken.
            App.Run(Sub()
                        App.Form1.cbVoice.SelectedIndex = -1
                        GalbeNo.TTSL_SpeakText("no voice")
                        App.Form1.cbVoice.SelectedItem = App.Form1.cbVoice.Items.Cast(Of String)().First(Function(v) v.EndsWith(" English_(America)"))
                        GalbeNo.TTSL_SpeakText("hello from the test")
                    End Sub)
            Dim sw = Stopwatch.StartNew()
            ' Polled for up to ten seconds, because the call may reach the log after Run has
            ' returned; the asserts then report what arrived.
            Do Until IO.File.ReadAllText(log).Contains("hello from the test") OrElse sw.Elapsed.TotalSeconds > 10
                Threading.Thread.Sleep(50)
            Loop
            Assert.Contains("hello from the test", IO.File.ReadAllText(log))
            Assert.Contains("-v gmw/en-US", IO.File.ReadAllText(log))
            Assert.DoesNotContain("no voice", IO.File.ReadAllText(log))
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
    End Sub

End Class
