' OpenAiServer: a plain stand-in for OpenAI's chat completions service (POST /v1/chat/completions),
' listening on 127.0.0.1, for runs and tests here, where no language model can be had.
' It is not a model: its answer is computed from the request (it quotes the last user message and
' counts the messages), never fixed. Usage: mono OpenAiServer.exe [PORT]   (default port 8765)
Module Program

    Private Const KeyHelp As String = "You can find your API key at https://platform.openai.com/account/api-keys."

    Sub Main(args As String())
        Dim port As Integer = 8765
        If args.Length > 0 AndAlso Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: OpenAiServer.exe [PORT]")
            Environment.Exit(2)
        End If
        Dim listener As New HttpListener()
        listener.Prefixes.Add($"http://127.0.0.1:{port}/")
        listener.Start()
        Console.WriteLine($"OpenAiServer listening on http://127.0.0.1:{port}/v1")
        Console.Out.Flush()
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Handle(context)
            Catch ex As Exception
                Console.Error.WriteLine($"OpenAiServer: request failed: {ex.Message}")
                Try
                    Send(context.Response, 500, ErrorBody("The server had an error while processing your request.", "server_error", Nothing))
                Catch
                End Try
            End Try
        End While
    End Sub

    Private Sub Handle(context As HttpListenerContext)
        Dim request = context.Request
        Dim path = request.Url.AbsolutePath.TrimEnd("/"c)
        If request.HttpMethod <> "POST" OrElse path <> "/v1/chat/completions" Then
            Send(context.Response, 404, ErrorBody($"Invalid URL ({request.HttpMethod} {request.Url.AbsolutePath})", "invalid_request_error", Nothing))
            Return
        End If

        Dim auth = If(request.Headers("Authorization"), "")
        ' This stub accepts any non-empty Bearer token, whereas OpenAI's service answers 401 with
        ' invalid_api_key for a key it does not know.
        If Not auth.StartsWith("Bearer ", StringComparison.Ordinal) OrElse auth.Substring(7).Trim() = "" Then
            Send(context.Response, 401, ErrorBody($"Incorrect API key provided: ''. The API key is missing or empty: send the header 'Authorization: Bearer YOUR_KEY'. {KeyHelp}", "invalid_request_error", "invalid_api_key"))
            Return
        End If

        Dim body As String
        Using reader As New StreamReader(request.InputStream, Encoding.UTF8)
            body = reader.ReadToEnd()
        End Using
        Dim root As JObject
        Try
            ' DateParseHandling.None keeps message contents exactly as sent (no date conversion).
            Using jsonReader As New JsonTextReader(New StringReader(body)) With {.DateParseHandling = DateParseHandling.None}
                root = JObject.Load(jsonReader)
            End Using
        Catch ex As JsonException
            Send(context.Response, 400, ErrorBody($"We could not parse the JSON body of your request: {ex.Message}", "invalid_request_error", Nothing))
            Return
        End Try
        Dim messages = TryCast(root("messages"), JArray)
        If messages Is Nothing OrElse messages.Count = 0 Then
            Send(context.Response, 400, ErrorBody("'messages' is a required property and must be a non-empty array.", "invalid_request_error", Nothing))
            Return
        End If

        Dim contents = messages.Select(Function(m) ContentOf(m)).ToList()
        Dim lastUser = messages.Where(Function(m) TypeOf m Is JObject AndAlso CStr(m("role")) = "user").LastOrDefault()
        Dim quoted = If(lastUser Is Nothing, "", ContentOf(lastUser))
        Dim answer = $"You said: ""{quoted}"". I received {messages.Count} {If(messages.Count = 1, "message", "messages")}."
        ' This stub counts tokens as whitespace-separated words, while OpenAI counts the tokens of
        ' its tokenizer, so usage totals differ from the real service's.
        Dim promptTokens = contents.Sum(Function(c) WordCount(c))
        Dim completionTokens = WordCount(answer)

        ' This stub echoes the requested model back unchecked and ignores temperature, whereas
        ' OpenAI rejects an unknown model with an error.
        Dim completion As New JObject From {
            {"id", "chatcmpl-" & Guid.NewGuid().ToString("N")},
            {"object", "chat.completion"},
            {"created", DateTimeOffset.UtcNow.ToUnixTimeSeconds()},
            {"model", If(root("model"), JValue.CreateNull())},
            {"choices", New JArray(New JObject From {
                {"index", 0},
                {"message", New JObject From {{"role", "assistant"}, {"content", answer}}},
                {"finish_reason", "stop"}})},
            {"usage", New JObject From {
                {"prompt_tokens", promptTokens},
                {"completion_tokens", completionTokens},
                {"total_tokens", promptTokens + completionTokens}}}}
        Send(context.Response, 200, completion)
    End Sub

    ' The text of a message: a plain string, or the "text" parts of a content array.
    Private Function ContentOf(message As JToken) As String
        Dim content = If(TypeOf message Is JObject, message("content"), Nothing)
        If content Is Nothing OrElse content.Type = JTokenType.Null Then Return ""
        If content.Type = JTokenType.Array Then
            Return String.Join(" ", content.OfType(Of JObject)().Select(Function(p) CStr(p("text"))).Where(Function(t) t IsNot Nothing))
        End If
        Return content.ToString()
    End Function

    Private Function WordCount(text As String) As Integer
        Return text.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    Private Function ErrorBody(message As String, type As String, code As String) As JObject
        Return New JObject From {{"error", New JObject From {
            {"message", message}, {"type", type}, {"param", JValue.CreateNull()},
            {"code", If(code Is Nothing, JValue.CreateNull(), New JValue(code))}}}}
    End Function

    Private Sub Send(response As HttpListenerResponse, status As Integer, json As JObject)
        Dim bytes = New UTF8Encoding(False).GetBytes(json.ToString(Formatting.None))
        response.StatusCode = status
        response.ContentType = "application/json"
        response.ContentEncoding = Encoding.UTF8
        response.ContentLength64 = bytes.Length
        response.OutputStream.Write(bytes, 0, bytes.Length)
        response.OutputStream.Close()
    End Sub

End Module
