''' <summary>
''' Checks that, once the shared program has started, its main window is fully shown with its title,
''' filled lists and default keyword, and that keyword recognition and events are on.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsTheWindowWithItsListsAndTheKeywordListener()
        Assert.True(App.Get(Function() App.Form1.Visible AndAlso App.Form1.Opacity = 1))
        Assert.Equal("GalbeNo V1.0.0", App.Get(Function() App.Form1.Text))
        Assert.Contains("gpt-3.5-turbo", App.Get(Function() App.Form1.cbGptModel.Text))
        Assert.True(App.Get(Function() App.Form1.cbVoice.Items.Count) > 0)
        Assert.Equal("MY DEAR FRIEND", App.Get(Function() App.Form1.cbKeywords.Text))
        Assert.True(App.Get(Function() GalbeNo.KeywordRecognitionWorking AndAlso GalbeNo.EventsAreEnabled))
    End Sub

End Class
