''' <summary>
''' A text box for a number. NumericValue follows Text both ways, is kept between MinValue and
''' MaxValue and rounded to RoundingStep. A frame and a shadow are drawn around it on its parent.
''' </summary>
Public Class MyTextBox
    Inherits TextBox

    Private _NumericValue As Double = 0
    Private _RectangleColor As Color = Color.Empty
    Private _RectangleStyle As ButtonBorderStyle = ButtonBorderStyle.None
    Private _ShadowColor As Color = Color.Empty
    Private _SuppressZeros As Boolean = False
    Private NormalBackColor As Color
    Private MouseIsOver As Boolean = False
    ' True while Text is written from NumericValue, so it is not parsed back.
    Private WritingText As Boolean = False
    Private OldParent As Control

    ' The limits only bound later values, so the designer may set them in any order.
    Public Property MinValue As Double = 0
    Public Property MaxValue As Double = 100
    Public Property RoundingStep As Double = 0
    Public Property ArrowsIncrement As Double = 1
    Public Property Increment As Double = 1
    Public Property BackColor_Over As Color = Color.Empty

    ' --------------------------------------------------------------------------------------------
    '   VALUE AND TEXT
    ' --------------------------------------------------------------------------------------------
    Public Property NumericValue As Double
        Get
            Return _NumericValue
        End Get
        Set(value As Double)
            _NumericValue = Adjust(value)
            WritingText = True
            Text = FormatValue(_NumericValue)
            WritingText = False
        End Set
    End Property

    Public Property NumericValueInteger As Integer
        Get
            Return CInt(_NumericValue)
        End Get
        Set(value As Integer)
            NumericValue = value
        End Set
    End Property

    ''' <summary>
    ''' When True the text has no trailing zeros, "6" and not "6.00".
    ''' </summary>
    Public Property SuppressZeros As Boolean
        Get
            Return _SuppressZeros
        End Get
        Set(value As Boolean)
            _SuppressZeros = value
            NumericValue = _NumericValue
        End Set
    End Property

    Private Function Adjust(v As Double) As Double
        If RoundingStep > 0 Then v = Math.Round(v / RoundingStep) * RoundingStep
        If v > MaxValue Then v = MaxValue
        If v < MinValue Then v = MinValue
        Return v
    End Function

    Private Function FormatValue(v As Double) As String
        ' The decimals are those of RoundingStep, or two when there is no rounding.
        Dim decimals As Integer = 2
        If RoundingStep > 0 Then
            Dim s As String = RoundingStep.ToString(GCI)
            Dim p As Integer = s.IndexOf("."c)
            decimals = If(p < 0, 0, s.Length - p - 1)
        End If
        Dim fmt As String = "0"
        If decimals > 0 Then fmt &= "." & New String(If(_SuppressZeros, "#"c, "0"c), decimals)
        Return v.ToString(fmt, GCI)
    End Function

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        ' Typed text updates the value when it parses, but is not rewritten while typing.
        If Not WritingText Then
            Dim v As Double
            If Double.TryParse(Text.Trim, Globalization.NumberStyles.Float, GCI, v) Then
                _NumericValue = Adjust(v)
            End If
        End If
        MyBase.OnTextChanged(e)
    End Sub

    Protected Overrides Sub OnLeave(e As EventArgs)
        ' On leaving, the text shows the value as it was adjusted.
        NumericValue = _NumericValue
        MyBase.OnLeave(e)
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   KEYS AND WHEEL
    ' --------------------------------------------------------------------------------------------
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Up Then
            NumericValue = _NumericValue + ArrowsIncrement
            e.Handled = True
        ElseIf e.KeyCode = Keys.Down Then
            NumericValue = _NumericValue - ArrowsIncrement
            e.Handled = True
        End If
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        NumericValue = _NumericValue + Math.Sign(e.Delta) * Increment
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   BACK COLOR WHILE THE MOUSE IS OVER
    ' --------------------------------------------------------------------------------------------
    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        If MouseIsOver OrElse BackColor_Over.IsEmpty Then Return
        MouseIsOver = True
        NormalBackColor = BackColor
        BackColor = BackColor_Over
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        If Not MouseIsOver Then Return
        MouseIsOver = False
        BackColor = NormalBackColor
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   FRAME AND SHADOW, DRAWN ON THE PARENT
    ' --------------------------------------------------------------------------------------------
    Public Property RectangleColor As Color
        Get
            Return _RectangleColor
        End Get
        Set(value As Color)
            _RectangleColor = value
            Parent?.Invalidate()
        End Set
    End Property

    Public Property RectangleStyle As ButtonBorderStyle
        Get
            Return _RectangleStyle
        End Get
        Set(value As ButtonBorderStyle)
            _RectangleStyle = value
            Parent?.Invalidate()
        End Set
    End Property

    Public Property ShadowColor As Color
        Get
            Return _ShadowColor
        End Get
        Set(value As Color)
            _ShadowColor = value
            Parent?.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnParentChanged(e As EventArgs)
        If OldParent IsNot Nothing Then RemoveHandler OldParent.Paint, AddressOf Parent_Paint
        OldParent = Parent
        If Parent IsNot Nothing Then AddHandler Parent.Paint, AddressOf Parent_Paint
        MyBase.OnParentChanged(e)
    End Sub

    Protected Overrides Sub OnLocationChanged(e As EventArgs)
        MyBase.OnLocationChanged(e)
        Parent?.Invalidate()
    End Sub

    Protected Overrides Sub OnSizeChanged(e As EventArgs)
        MyBase.OnSizeChanged(e)
        Parent?.Invalidate()
    End Sub

    Private Sub Parent_Paint(sender As Object, e As PaintEventArgs)
        If Not Visible Then Return
        ' The shadow is offset by 2 pixels, the frame lies 2 pixels outside the box.
        Dim r As Rectangle = Rectangle.Inflate(Bounds, 2, 2)
        If Not _ShadowColor.IsEmpty Then
            Using b As New SolidBrush(_ShadowColor)
                e.Graphics.FillRectangle(b, New Rectangle(r.X + 2, r.Y + 2, r.Width, r.Height))
            End Using
        End If
        If Not _RectangleColor.IsEmpty Then
            ControlPaint.DrawBorder(e.Graphics, r, _RectangleColor, _RectangleStyle)
        End If
    End Sub

End Class
