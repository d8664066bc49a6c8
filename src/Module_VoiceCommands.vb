''' <summary>
''' Voice commands come from VoiceCommands.txt beside the program, one "PHRASE = ADDRESS" a line;
''' lines that start with ' are comments. Running a command calls its web hook.
''' </summary>
Module Module_VoiceCommands

    Friend Function VoiceCommandsFileName() As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, "VoiceCommands.txt")
    End Function

    Friend Function GetVoiceCommands() As String
        Return IO.File.ReadAllText(VoiceCommandsFileName())
    End Function

    ' Runs the command of the line that holds position. Comment and blank lines run nothing.
    Friend Sub DecodeManualCommands(txt As String, position As Integer, selected As String)
        Dim lineStart As Integer = If(position = 0, 0, txt.LastIndexOf(vbLf, position - 1) + 1)
        Dim lineEnd As Integer = txt.IndexOf(vbLf, position)
        If lineEnd < 0 Then lineEnd = txt.Length
        Dim line As String = txt.Substring(lineStart, lineEnd - lineStart).Trim
        If line = "" OrElse line.StartsWith("'") Then Return
        Dim cmd() As String = SplitCommand(line)
        RunCommand(cmd(0), cmd(1))
    End Sub

    ' Runs the command whose phrase is most like the dictated text, when their likeness in
    ' percent reaches the Precision slider. Returns whether one ran.
    Friend Function DecodeVoiceCommands(dictated As String) As Boolean
        Dim best() As String = Nothing
        Dim bestLikeness As Double = -1
        For Each line As String In GetVoiceCommands().Split(ControlChars.Lf)
            line = line.Trim
            If line = "" OrElse line.StartsWith("'") Then Continue For
            Dim cmd() As String = SplitCommand(line)
            Dim likeness As Double = Likeness_Percent(cmd(0), dictated)
            If likeness > bestLikeness Then best = cmd : bestLikeness = likeness
        Next
        If best Is Nothing OrElse bestLikeness < Form1.tkActionsPrecision.Value Then Return False
        RunCommand(best(0), best(1))
        Return True
    End Function

    ' "PHRASE = ADDRESS" gives {PHRASE, ADDRESS}; a line without " = " has no address.
    Private Function SplitCommand(line As String) As String()
        Dim i As Integer = line.IndexOf(" = ")
        If i < 0 Then Return {line, ""}
        Return {line.Substring(0, i).Trim, line.Substring(i + 3).Trim}
    End Function

    Private Sub RunCommand(phrase As String, address As String)
        If SendWebHook(address) Then
            Sound_ActionExecuted()
            If Form1.Chk_ActionsVocalFeedback.Checked Then TTSL_SpeakText(phrase)
        Else
            Sound_Error()
        End If
    End Sub

    ' 100 for the same text, case aside; less by the edit distance over the longer length.
    Private Function Likeness_Percent(a As String, b As String) As Double
        a = a.ToUpperInvariant : b = b.ToUpperInvariant
        Dim longer As Integer = Math.Max(a.Length, b.Length)
        If longer = 0 Then Return 100
        Dim d(a.Length, b.Length) As Integer
        For i As Integer = 0 To a.Length : d(i, 0) = i : Next
        For j As Integer = 0 To b.Length : d(0, j) = j : Next
        For i As Integer = 1 To a.Length
            For j As Integer = 1 To b.Length
                Dim cost As Integer = If(a(i - 1) = b(j - 1), 0, 1)
                d(i, j) = Math.Min(Math.Min(d(i - 1, j) + 1, d(i, j - 1) + 1), d(i - 1, j - 1) + cost)
            Next
        Next
        Return 100.0 * (longer - d(a.Length, b.Length)) / longer
    End Function

End Module
