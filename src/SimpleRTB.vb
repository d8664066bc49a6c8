''' <summary>
''' A RichTextBox that colours voice-command lines "PHRASE = ADDRESS", selects a whole phrase or
''' address, and keeps its view across a change of ZoomFactor. Only managed calls are used, so it
''' also runs under Mono. Line breaks in Text are vbLf.
''' </summary>
Public Class SimpleRTB
    Inherits RichTextBox

    Private SavedSelectionStart As Integer
    Private SavedSelectionLength As Integer
    Private SavedFirstVisibleChar As Integer

    ' --------------------------------------------------------------------------------------------
    '   KEEP THE VIEW ACROSS A ZOOM CHANGE
    ' --------------------------------------------------------------------------------------------
    Friend Sub SaveScroll()
        SavedSelectionStart = SelectionStart
        SavedSelectionLength = SelectionLength
        ' The first char of the line shown at the top.
        Dim i As Integer = GetCharIndexFromPosition(New Point(1, 1))
        SavedFirstVisibleChar = LineStart(Text, i)
    End Sub

    Friend Sub RestoreScroll()
        Dim n As Integer = TextLength
        ' Going to the end first makes the next ScrollToCaret bring the saved line to the top.
        Me.Select(n, 0)
        ScrollToCaret()
        Me.Select(Math.Min(SavedFirstVisibleChar, n), 0)
        ScrollToCaret()
        Me.Select(Math.Min(SavedSelectionStart, n), SavedSelectionLength)
    End Sub

    Private Shared Function LineStart(t As String, i As Integer) As Integer
        If i <= 0 OrElse t.Length = 0 Then Return 0
        Return t.LastIndexOf(vbLf, Math.Min(i, t.Length) - 1) + 1
    End Function

    ' --------------------------------------------------------------------------------------------
    '   COLOURS: COMMENTS, PHRASES AND ADDRESSES
    ' --------------------------------------------------------------------------------------------
    Friend Sub ColorAllTextForCommands()
        Dim ss As Integer = SelectionStart
        Dim sl As Integer = SelectionLength
        Dim t As String = Text
        SelectAll()
        SelectionColor = ForeColor
        Dim pos As Integer = 0
        For Each line As String In t.Split(CChar(vbLf))
            Dim eq As Integer = line.IndexOf(" = ")
            If line.TrimStart.StartsWith("'") Then
                SetColor(pos, line.Length, Color.Gray)
            ElseIf eq >= 0 Then
                SetColor(pos, eq, Color.DarkBlue)
                SetColor(pos + eq + 3, line.Length - eq - 3, Color.DarkGreen)
            End If
            pos += line.Length + 1
        Next
        Me.Select(ss, sl)
    End Sub

    Private Sub SetColor(start As Integer, length As Integer, c As Color)
        If length <= 0 Then Return
        Me.Select(start, length)
        SelectionColor = c
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   SELECT THE WHOLE PHRASE OR THE WHOLE ADDRESS AROUND THE CARET
    ' --------------------------------------------------------------------------------------------
    Friend Sub SelectCompleteWord_Long()
        Dim t As String = Text
        Dim caret As Integer = Math.Min(SelectionStart, t.Length)
        Dim ls As Integer = LineStart(t, caret)
        Dim le As Integer = t.IndexOf(vbLf, caret)
        If le < 0 Then le = t.Length
        Dim line As String = t.Substring(ls, le - ls)
        ' The part before " = ", or the address when the caret lies after it.
        Dim eq As Integer = line.IndexOf(" = ")
        Dim a As Integer = 0
        Dim b As Integer = line.Length
        If eq >= 0 Then
            If caret - ls <= eq Then b = eq Else a = eq + 3
        End If
        While a < b AndAlso Char.IsWhiteSpace(line(a))
            a += 1
        End While
        While b > a AndAlso Char.IsWhiteSpace(line(b - 1))
            b -= 1
        End While
        Me.Select(ls + a, b - a)
    End Sub

End Class
