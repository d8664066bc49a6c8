''' <summary>
''' Sends a web request to the given URL without waiting for a reply, and reports only whether the
''' URL was accepted and the request was started.
''' </summary>
Module Module_Domotic

    ' ===============================================================================
    '   WEB HOOK
    ' ===============================================================================
    ' Esempio:  SendWebHook("http://10.0.0.252:8080/remote.php?remote=8700F&key=BTN_2")
    Friend Function SendWebHook(ByVal s As String) As Boolean
        ' Relative or malformed strings return False, and no request is made.
        If Uri.IsWellFormedUriString(s, UriKind.Absolute) Then
            Dim Address As New Uri(s)
            ' Create a new WebClient instance.
            Using myWebClient As New Net.WebClient()
                ' Call the DownloadStringAsync method.
                myWebClient.DownloadStringAsync(Address, "")
            End Using
            ' True means only that the request started; its response and any errors are never
            ' checked.
            Return True
        End If
        Return False
    End Function

End Module
