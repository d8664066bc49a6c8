''' <summary>
''' Drives the shared main form through App to check the chat: the key goes into txt_OpenAiKey, the
''' question into TextBox1, and ticking Chk_SendQuestion sends it, with the answers gathered in
''' TextBox2. Every touch of the form goes through App.Run, App.Get or App.Click. Because the tests
''' share one form, most of them set the key and clear the chat first, and the two that change the
''' key put sk-test back at the end.
''' </summary>
Public Class ChatTests

    Private Shared Sub SetKey(key As String)
        App.Run(Sub() App.Form1.txt_OpenAiKey.Text = key)
    End Sub

    Private Shared Sub Ask(question As String)
        App.Run(Sub() App.Form1.TextBox1.Text = question)
        App.Click(Function() App.Form1.Chk_SendQuestion)
        ' Ask takes the send box going unchecked again as the sign that the answer is in.
        App.WaitFor(Function() Not App.Form1.Chk_SendQuestion.Checked)
    End Sub

    Private Shared Function Answers() As String
        Return App.Get(Function() App.Form1.TextBox2.Text)
    End Function

    <Fact>
    Public Sub Send_ShowsTheAnswerAndTokens_AndTheNextQuestionCarriesTheConversation()
        SetKey("sk-test")
        App.Click(Function() App.Form1.Chk_ClearAll)
        Ask("hello there")
        Assert.Contains("hello there" & vbLf & "You said: ""hello there"". I received 1 message.", Answers())
        Assert.Matches("^\d+ tokens  0\.\d{4} USD$", App.Get(Function() App.Form1.Lbl_Tokens.Text))
        Ask("and again")
        ' The count is 3 because the second request carries the first question, its answer and the
        ' new question.
        Assert.Contains("You said: ""and again"". I received 3 messages.", Answers())
    End Sub

    <Fact>
    Public Sub EmptyKey_ShowsTheRefusal_AndAddsNothing()
        SetKey("sk-test")
        App.Click(Function() App.Form1.Chk_ClearAll)
        SetKey("")
        Ask("hello")
        ' With an empty key the refusal shows in the status bar and TextBox2 stays empty; a good
        ' key afterwards starts a conversation of one message.
        Assert.Contains("Incorrect API key", App.Get(Function() App.Form1.StatusLabel.Text))
        Assert.Equal("", Answers())
        SetKey("sk-test")
        Ask("hello")
        Assert.Contains("I received 1 message.", Answers())
    End Sub

    <Fact>
    Public Sub ClearAll_ForgetsTheConversation()
        SetKey("sk-test")
        Ask("first")
        App.Click(Function() App.Form1.Chk_ClearAll)
        Assert.Equal("", App.Get(Function() App.Form1.TextBox1.Text & App.Form1.TextBox2.Text))
        Ask("second")
        Assert.Contains("I received 1 message.", Answers())
    End Sub

    <Fact>
    Public Sub ModelList_FollowsTheKey()
        SetKey(New String("k"c, 51))
        App.Run(Sub() App.Form1.cbGptModel.Text = "gpt-4o")
        Assert.Equal("gpt-4o", App.Get(Function() App.Form1.cbGptModel.Text))
        ' A 51-character key offers gpt-4o; a short key removes it and falls back to
        ' gpt-3.5-turbo, while a choice that is still offered survives a new long key.
        SetKey("sk-short")
        Assert.DoesNotContain("gpt-4o", App.Get(Function() App.Form1.cbGptModel.Items.Cast(Of String)().ToList()))
        Assert.Equal("gpt-3.5-turbo", App.Get(Function() App.Form1.cbGptModel.Text))
        App.Run(Sub() App.Form1.cbGptModel.Text = "gpt-3.5-turbo-0613")
        SetKey(New String("j"c, 51))
        Assert.Equal("gpt-3.5-turbo-0613", App.Get(Function() App.Form1.cbGptModel.Text))
        SetKey("sk-test")
    End Sub

    <Fact>
    Public Sub RightButtonSaveThenLoad_GivesTheTextBack()
        App.Run(Sub() App.Form1.TextBox2.Text = "a saved chat")
        App.Raise(Function() App.Form1.Chk_Save, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        App.Run(Sub() App.Form1.TextBox2.Text = "")
        App.Raise(Function() App.Form1.Chk_Load, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))
        Assert.Equal("a saved chat", Answers())
    End Sub

End Class
