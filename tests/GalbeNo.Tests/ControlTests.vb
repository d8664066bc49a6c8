' The controls are made on the program's thread: a control made on another thread would take
' Mono's WinForms synchronization context there, where no message loop runs.
Public Class ControlTests

    <Fact>
    Public Sub MyTrackBar_KeepsValueInItsBoundsAndMapsTheThumbThroughLogaritmicity()
        App.Run(AddressOf TrackBarCase)
    End Sub

    Private Sub TrackBarCase()
        ' Setting Value outside 50..150 clamps it: 200 gives 150, and 10 gives 50.
        Dim tk As New GalbeNo.MyTrackBar With {.Minimum = 50, .Maximum = 150, .Value = 200}
        Assert.Equal(150, tk.Value)
        tk.Value = 10
        Assert.Equal(50, tk.Value)
        tk.Minimum = 80
        ' Raising Minimum to 80 pulls the value of 50 up with it.
        Assert.Equal(80, tk.Value)
        tk.Minimum = 50
        Assert.Equal(100, tk.ValueFromFraction(0.5))
        ' With Logaritmicity 2, the middle of the track maps to 75 instead of the linear 100, and
        ' FractionFromValue maps 75 back to 0.5.
        tk.Logaritmicity = 2
        Assert.Equal(75, tk.ValueFromFraction(0.5))
        Assert.Equal(0.5, tk.FractionFromValue(75), 3)
    End Sub

    <Fact>
    Public Sub MyTextBox_TextAndNumberFollowEachOtherWithinBoundsAndRounding()
        App.Run(AddressOf TextBoxCase)
    End Sub

    Private Sub TextBoxCase()
        Dim tb As New GalbeNo.MyTextBox With {.MinValue = -1, .MaxValue = 990, .SuppressZeros = True}
        tb.Text = "6"
        Assert.Equal(6.0, tb.NumericValue)
        Assert.Equal(6, tb.NumericValueInteger)
        tb.NumericValue = 2000
        Assert.Equal("990", tb.Text)
        ' Unparsable text leaves NumericValue at its last value, 990.
        tb.Text = "abc"
        Assert.Equal(990.0, tb.NumericValue)
        ' With a step of 0.5, 3.3 rounds to 3.5; then -5 is clamped up to MinValue, -1.
        tb.RoundingStep = 0.5
        tb.NumericValue = 3.3
        Assert.Equal("3.5", tb.Text)
        tb.NumericValueInteger = -5
        Assert.Equal(-1.0, tb.NumericValue)
    End Sub

End Class
