''' <summary>
''' Runs voice commands, "PHRASE = address" lines in the program's commands file, against a
''' LocalServer that records each path requested. WithCommands swaps in two commands aimed at that
''' server for the test body and writes the shipped text back afterwards. Commands are set off by a
''' double-click in Form2's text or by a dictated phrase.
''' </summary>
Public Class VoiceCommandTests

    ' Runs a test with a commands file that calls the local server, then puts the shipped file back.
    Private Shared Sub WithCommands(server As LocalServer, test As Action)
        Dim file = GalbeNo.VoiceCommandsFileName()
        Dim shipped = IO.File.ReadAllText(file)
        ' A line starting with an apostrophe is a comment; this one fills the first line, so a
        ' click there can be tested.
        IO.File.WriteAllText(file, "' Test commands" & vbLf &
                             "LIGHT ON = " & server.Prefix & "light/on" & vbLf &
                             "GARAGE OPEN = " & server.Prefix & "garage/open" & vbLf)
        Try
            test()
        Finally
            IO.File.WriteAllText(file, shipped)
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickOnAPhrase_CallsItsAddress_AndACommentLineRunsNothing()
        Using server As New LocalServer
            WithCommands(server, Sub()
                                     App.Click(Function() App.Form1.Chk_ShowCommands)
                                     Assert.True(App.Get(Function() App.Form2.Visible AndAlso GalbeNo.Form2_IsVisible))
                                     ' Caret at offset 3 lies inside "' Test commands", the
                                     ' comment line.
                                     App.Run(Sub() App.Form2.TextBox1.Select(3, 0))
                                     App.Raise(Function() App.Form2.TextBox1, "OnDoubleClick", EventArgs.Empty)
                                     ' Three characters into "GARAGE", on that command's line.
                                     App.Run(Sub() App.Form2.TextBox1.Select(App.Form2.TextBox1.Text.IndexOf("GARAGE") + 3, 0))
                                     App.Raise(Function() App.Form2.TextBox1, "OnDoubleClick", EventArgs.Empty)
                                     Assert.Equal("/garage/open", server.NextPath())
                                     ' Half a second with no second request shows the comment
                                     ' line's double-click called nothing.
                                     Assert.Null(server.NextPath(0.5))
                                     App.Click(Function() App.Form1.Chk_ShowCommands)
                                     Assert.False(App.Get(Function() App.Form2.Visible))
                                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DictatedPhrase_CloseEnoughRunsItsCommand_TooFarRunsNone()
        Using server As New LocalServer
            WithCommands(server, Sub()
                                     App.Run(Sub() App.Form1.TextBox1.Text = "")
                                     App.Click(Function() App.Form1.Chk_DICT)
                                     ' "light onn" is close enough to "LIGHT ON" to call its
                                     ' address; dictation then ends and the phrase is not put in
                                     ' TextBox1 as a question.
                                     App.Say("light onn|0.9|900")
                                     Assert.Equal("/light/on", server.NextPath())
                                     App.WaitFor(Function() Not App.Form1.Chk_DICT.Checked)
                                     Assert.Equal("", App.Get(Function() App.Form1.TextBox1.Text))
                                     App.Click(Function() App.Form1.Chk_DICT)
                                     ' Matching no command, this phrase becomes the question and
                                     ' calls nothing.
                                     App.Say("tell me a joke|0.9|900")
                                     App.WaitFor(Function() App.Form1.TextBox1.Text = "tell me a joke")
                                     Assert.Null(server.NextPath(0.5))
                                 End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub MovedForm2_IsSaved_AndComesBackWithTheNextLoad()
        ' Moving the form is enough to write the position to the INI file, which is read straight
        ' after.
        App.Run(Sub() App.Form2.Location = New Point(123, 45))
        Assert.Contains("Form2_PositionX=123", IO.File.ReadAllText(GalbeNo.INI_FileName()))
        App.Run(Sub()
                    ' Zeroing the values first shows that Load_INI really reads them back from the
                    ' file.
                    GalbeNo.Form2_PositionX = 0
                    GalbeNo.Form2_PositionY = 0
                    GalbeNo.Load_INI()
                End Sub)
        Assert.Equal(New Point(123, 45), New Point(GalbeNo.Form2_PositionX, GalbeNo.Form2_PositionY))
    End Sub

End Class
