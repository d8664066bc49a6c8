''' <summary>
''' Runs editing, saving and news checks against the shared main form, doing each form step inside
''' App.Run or App.Click and reading results back with App.Get. The edit test opens the context menu
''' on TextBox2, so its Delete empties that box and leaves TextBox1 alone, then checks ReplaceAll
''' and FindNext. The zip test puts a private chat file beside the INI file to see that SaveZip
''' leaves it out. The news test points NEWS_FEED_URL at a local server, then at a port with no
''' server started, and resets the variable in Finally.
''' </summary>
Public Class EditingTests

    <Fact>
    Public Sub EditMenu_ActsOnTheBoxThatOpenedIt_ReplacesAll_AndFindsFromTheTop()
        App.Run(Sub()
                    App.Form1.TextBox1.Text = "a cat, a cat"
                    App.Form1.TextBox2.Text = "cat"
                    ' The menu opens as a right-click opens it: WM_CONTEXTMENU to the box.
                    GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                        Invoke(App.Form1.TextBox2, {Message.Create(App.Form1.TextBox2.Handle, &H7B, App.Form1.TextBox2.Handle, New IntPtr(-1))})
                    App.Form1.TextBox2.SelectAll()
                    App.Form1.MenuStrip_Edit_Delete.PerformClick()
                    App.Form1.MenuStrip_Edit.Close()
                End Sub)
        Assert.Equal("|a cat, a cat", App.Get(Function() App.Form1.TextBox2.Text & "|" & App.Form1.TextBox1.Text))
        App.Run(Sub() App.Form1.ReplaceAll(App.Form1.TextBox1, "cat", "dog"))
        Assert.Equal("a dog, a dog", App.Get(Function() App.Form1.TextBox1.Text))
        App.Run(Sub()
                    ' From caret 10 in "a dog, a dog", no "dog" starts later, so the search wraps
                    ' to the top and selects index 2, length 3.
                    App.Form1.TextBox1.Select(10, 0)
                    App.Form1.FindNext(App.Form1.TextBox1, "dog")
                End Sub)
        Assert.Equal(New Point(2, 3), App.Get(Function() New Point(App.Form1.TextBox1.SelectionStart, App.Form1.TextBox1.SelectionLength)))
    End Sub

    <Fact>
    Public Sub SaveZip_LeavesThePrivateFilesOut()
        ' Save_INI runs first, so the folder holds GalbeNo.ini, one of the files the zip must
        ' skip.
        App.Run(Sub() GalbeNo.Save_INI())
        Dim folder = IO.Path.GetDirectoryName(GalbeNo.INI_FileName())
        IO.File.WriteAllText(IO.Path.Combine(folder, "GalbeNo_Chat.txt"), "private")
        Dim zipName = IO.Path.Combine(folder, "GalbeNo.zip")
        App.Run(Sub() App.Form1.SaveZip(zipName))
        Using zip = IO.Compression.ZipFile.OpenRead(zipName)
            Dim names = zip.Entries.Select(Function(entry) entry.FullName).ToList()
            Assert.Contains("GalbeNo.exe", names)
            Assert.Contains("VoiceCommands.txt", names)
            Assert.DoesNotContain("GalbeNo.ini", names)
            Assert.DoesNotContain("GalbeNo_Chat.txt", names)
            Assert.DoesNotContain("GalbeNo.zip", names)
        End Using
    End Sub

    <Fact>
    Public Sub GetNews_ListsTheFeedTitles_AndAFeedThatCannotBeReadSaysWhy()
        Try
            Using server As New LocalServer("<rss><channel><title>The feed</title><item><title>First headline</title></item><item><title>Second headline</title></item></channel></rss>")
                Environment.SetEnvironmentVariable("NEWS_FEED_URL", server.Prefix & "rss.xml")
                App.Run(Sub() App.Form1.TextBox2.Text = "")
                App.Click(Function() App.Form1.Chk_GetNews)
                App.WaitFor(Function() App.Form1.TextBox2.Text <> "")
                ' Only the item titles are listed, each ending in a line feed; the channel's own
                ' title is left out.
                Assert.Equal("First headline" & vbLf & "Second headline" & vbLf, App.Get(Function() App.Form1.TextBox2.Text))
            End Using
            Environment.SetEnvironmentVariable("NEWS_FEED_URL", "http://127.0.0.1:" & App.FreePort() & "/rss.xml")
            App.Run(Sub() App.Form1.StatusLabel.Text = "")
            App.Click(Function() App.Form1.Chk_GetNews)
            ' Any status text counts as the reason here.
            App.WaitFor(Function() App.Form1.StatusLabel.Text <> "")
        Finally
            Environment.SetEnvironmentVariable("NEWS_FEED_URL", Nothing)
        End Try
    End Sub

End Class
