''' <summary>
''' Lists model names in a combo box, adding gpt-4o only when the key text passes a check, and
''' preselects gpt-3.5-turbo.
''' </summary>
Module Module_OpenAI_Models

    Friend Sub FillComboBoxModels(ByRef cbox As ComboBox)
        cbox.Items.Clear()
        ' gpt-4o needs a trimmed key of exactly 51 characters without the fixed fragment.
        If Form1.txt_OpenAiKey.Text.Trim.Length = 51 AndAlso Not Form1.txt_OpenAiKey.Text.Contains("<DEFAULT_KEY_FRAGMENT>") Then
            cbox.Items.Add("gpt-4o")
            cbox.Items.Add("gpt-3.5-turbo")
            cbox.Items.Add("gpt-3.5-turbo-0613")
            cbox.Items.Add("gpt-3.5-turbo-0301")
            cbox.Items.Add("gpt-3.5-turbo-1106")
        Else
            cbox.Items.Add("gpt-3.5-turbo")
            cbox.Items.Add("gpt-3.5-turbo-0613")
            cbox.Items.Add("gpt-3.5-turbo-0301")
            cbox.Items.Add("gpt-3.5-turbo-1106")
        End If
    End Sub

    Friend Sub InitComboBoxModels(ByRef cbox As ComboBox)
        FillComboBoxModels(cbox)
        ' Both branches add this name, so it always matches an item.
        cbox.Text = "gpt-3.5-turbo"
    End Sub

End Module
