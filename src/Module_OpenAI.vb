Imports Newtonsoft.Json.Linq

''' <summary>
''' Talks to OpenAI's chat completions service. The conversation so far goes with each new
''' question, and the tokens used are counted.
''' </summary>
Module Module_OpenAI

    Friend ReadOnly Conversation As New List(Of JObject)
    Friend TotalTokens As Integer

    ' OPENAI_BASE_URL points the program at another service, such as a local stand-in.
    Private Function OpenAI_BaseUrl() As String
        Dim s As String = Environment.GetEnvironmentVariable("OPENAI_BASE_URL")
        If String.IsNullOrEmpty(s) Then s = "https://api.openai.com/v1"
        Return s.TrimEnd("/"c)
    End Function

    ' Returns the answer. On an error it throws with the service's message, and nothing is added.
    Friend Async Function OpenAI_Ask(question As String) As Task(Of String)
        Dim messages As New JArray(Conversation)
        messages.Add(ChatMessage("user", question))
        Dim body As New JObject(
            New JProperty("model", Form1.cbGptModel.Text),
            New JProperty("temperature", Form1.tkRandomness.Value / 100),
            New JProperty("messages", messages))
        Using client As New Net.Http.HttpClient()
            Dim request As New Net.Http.HttpRequestMessage(Net.Http.HttpMethod.Post, OpenAI_BaseUrl() & "/chat/completions")
            request.Headers.TryAddWithoutValidation("Authorization", "Bearer " & Form1.txt_OpenAiKey.Text)
            request.Content = New Net.Http.StringContent(body.ToString(), Text.Encoding.UTF8, "application/json")
            Dim response As Net.Http.HttpResponseMessage = Await client.SendAsync(request)
            Dim json As JObject = JObject.Parse(Await response.Content.ReadAsStringAsync())
            If Not response.IsSuccessStatusCode Then Throw New Exception(CStr(json("error")("message")))
            Dim answer As String = CStr(json("choices")(0)("message")("content"))
            Conversation.Add(ChatMessage("user", question))
            Conversation.Add(ChatMessage("assistant", answer))
            TotalTokens += CInt(json("usage")("total_tokens"))
            Return answer
        End Using
    End Function

    Private Function ChatMessage(role As String, content As String) As JObject
        Return New JObject(New JProperty("role", role), New JProperty("content", content))
    End Function

    ' Approximate cost in USD: per 1000 tokens 0.01 for gpt-4o, 0.002 for the gpt-3.5 models.
    Friend Function OpenAI_CostUSD(tokens As Integer, model As String) As Double
        Return tokens / 1000 * If(model.StartsWith("gpt-4o"), 0.01, 0.002)
    End Function

End Module
