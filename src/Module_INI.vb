''' <summary>
''' GalbeNo.ini beside the program keeps what the program saves of itself, one Name=Value line
''' each. It holds the OpenAI key, so it is private data.
''' </summary>
Module Module_INI

    Friend Form2_PositionX As Integer
    Friend Form2_PositionY As Integer
    Friend Form2_IsVisible As Boolean
    Friend ZoomFactor_Form2 As Single
    Friend ZoomFactor_Form3 As Single

    Friend Function INI_FileName() As String
        Return IO.Path.Combine(My.Application.Info.DirectoryPath, "GalbeNo.ini")
    End Function

    Friend Sub Save_INI()
        IO.File.WriteAllLines(INI_FileName(), {
            "Form2_PositionX=" & Form2_PositionX.ToString(GCI),
            "Form2_PositionY=" & Form2_PositionY.ToString(GCI),
            "FontType=" & Form1.FontType,
            "OpenAiKey=" & Form1.txt_OpenAiKey.Text})
    End Sub

    ' A missing file leaves the designer's values.
    Friend Sub Load_INI()
        If Not IO.File.Exists(INI_FileName()) Then Return
        For Each line As String In IO.File.ReadAllLines(INI_FileName())
            Dim i As Integer = line.IndexOf("="c)
            If i < 0 Then Continue For
            Dim value As String = line.Substring(i + 1)
            Select Case line.Substring(0, i)
                Case "Form2_PositionX" : Form2_PositionX = Integer.Parse(value, GCI)
                Case "Form2_PositionY" : Form2_PositionY = Integer.Parse(value, GCI)
                Case "FontType" : Form1.FontType = value : Form1.ApplyFontType()
                Case "OpenAiKey" : Form1.txt_OpenAiKey.Text = value
            End Select
        Next
    End Sub

End Module
