''' <summary>
''' A track bar drawn by hand: a rounded frame, a rounded thumb, and the Text and Value written
''' over it. It is a plain Control, so it can have a transparent background.
''' </summary>
Public Class MyTrackBar
    Inherits Control

    Private Const ThumbWidth As Integer = 12

    Private _Minimum As Integer = 0
    Private _Maximum As Integer = 100
    Private _Value As Integer = 0
    Private MouseIsOver As Boolean = False

    Public Property SmallChange As UInteger = 1
    Public Property LargeChange As UInteger = 5
    Public Property DefaultValue As Integer = 0

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
                 ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                 ControlStyles.ResizeRedraw, True)
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   PROPERTIES
    ' --------------------------------------------------------------------------------------------
    Public Property Minimum As Integer
        Get
            Return _Minimum
        End Get
        Set(value As Integer)
            _Minimum = value
            ' The designer may set the limits after Value, so Value is clamped again.
            Me.Value = _Value
            Invalidate()
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return _Maximum
        End Get
        Set(value As Integer)
            _Maximum = value
            Me.Value = _Value
            Invalidate()
        End Set
    End Property

    Public Property Value As Integer
        Get
            Return _Value
        End Get
        Set(value As Integer)
            If value > _Maximum Then value = _Maximum
            If value < _Minimum Then value = _Minimum
            If value = _Value Then Return
            _Value = value
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' 1 maps the thumb position to the value linearly. Other values bend the curve:
    ''' value = Minimum + (Maximum - Minimum) * fraction ^ Logaritmicity.
    ''' </summary>
    Public Property Logaritmicity As Single = 1
    ''' <summary>
    ''' When False, Text and Value are drawn only while the mouse is over the control.
    ''' </summary>
    Public Property ShowTextAlways As Boolean = False
    ' The looks are set by the designer before the first paint, so they do not invalidate.
    Public Property TextColor As Color = Color.Black
    Public Property BorderRoundRectSize As New Size(8, 8)
    Public Property ColorRectangleBorder As Color = Color.LightGray
    Public Property ThumbRoundRectSize As New Size(12, 12)

    ' --------------------------------------------------------------------------------------------
    '   MAPPING BETWEEN THUMB POSITION (0 to 1) AND VALUE
    ' --------------------------------------------------------------------------------------------
    Friend Function ValueFromFraction(fraction As Double) As Integer
        If fraction < 0 Then fraction = 0
        If fraction > 1 Then fraction = 1
        Return _Minimum + CInt(Math.Round((_Maximum - _Minimum) * fraction ^ Logaritmicity))
    End Function

    Friend Function FractionFromValue(value As Integer) As Double
        If _Maximum = _Minimum Then Return 0
        Dim f As Double = (value - _Minimum) / (_Maximum - _Minimum)
        If f < 0 Then f = 0
        If f > 1 Then f = 1
        Return f ^ (1 / Logaritmicity)
    End Function

    ' --------------------------------------------------------------------------------------------
    '   MOUSE AND KEYS
    ' --------------------------------------------------------------------------------------------
    Private Sub SetValueFromMouse(x As Integer)
        ' The thumb centre follows the mouse, within the width the thumb can travel.
        Dim travel As Integer = Width - 5 - ThumbWidth
        If travel <= 0 Then Return
        Value = ValueFromFraction((x - 2 - ThumbWidth / 2) / travel)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        Focus()
        If e.Button = MouseButtons.Left Then SetValueFromMouse(e.X)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        If e.Button = MouseButtons.Left Then SetValueFromMouse(e.X)
    End Sub

    Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
        MyBase.OnMouseWheel(e)
        Value += Math.Sign(e.Delta) * CInt(SmallChange)
    End Sub

    Protected Overrides Sub OnDoubleClick(e As EventArgs)
        MyBase.OnDoubleClick(e)
        Value = DefaultValue
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        MyBase.OnMouseEnter(e)
        MouseIsOver = True
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        MyBase.OnMouseLeave(e)
        MouseIsOver = False
        Invalidate()
    End Sub

    Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
        ' Arrows would otherwise move the focus to the next control.
        Select Case keyData
            Case Keys.Left, Keys.Right, Keys.Up, Keys.Down
                Return True
        End Select
        Return MyBase.IsInputKey(keyData)
    End Function

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        Select Case e.KeyCode
            Case Keys.Right, Keys.Up : Value += CInt(SmallChange)
            Case Keys.Left, Keys.Down : Value -= CInt(SmallChange)
            Case Keys.PageUp : Value += CInt(LargeChange)
            Case Keys.PageDown : Value -= CInt(LargeChange)
            Case Else : Return
        End Select
        e.Handled = True
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)
        Invalidate()
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   PAINT
    ' --------------------------------------------------------------------------------------------
    Private Shared Function RoundRect(r As Rectangle, corner As Size) As Drawing2D.GraphicsPath
        Dim p As New Drawing2D.GraphicsPath
        Dim w As Integer = Math.Min(corner.Width, r.Width)
        Dim h As Integer = Math.Min(corner.Height, r.Height)
        If w <= 0 OrElse h <= 0 Then
            p.AddRectangle(r)
            Return p
        End If
        p.AddArc(r.Left, r.Top, w, h, 180, 90)
        p.AddArc(r.Right - w, r.Top, w, h, 270, 90)
        p.AddArc(r.Right - w, r.Bottom - h, w, h, 0, 90)
        p.AddArc(r.Left, r.Bottom - h, w, h, 90, 90)
        p.CloseFigure()
        Return p
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        If Width < ThumbWidth + 6 OrElse Height < 6 Then Return
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' Thumb first, so the text stays readable over it.
        Dim x As Integer = 2 + CInt(FractionFromValue(_Value) * (Width - 5 - ThumbWidth))
        Using path = RoundRect(New Rectangle(x, 2, ThumbWidth, Height - 5), ThumbRoundRectSize),
              b As New SolidBrush(ForeColor)
            g.FillPath(b, path)
        End Using
        Using path = RoundRect(New Rectangle(0, 0, Width - 1, Height - 1), BorderRoundRectSize),
              p As New Pen(ColorRectangleBorder)
            g.DrawPath(p, path)
        End Using
        ' Text on the left and Value on the right.
        If ShowTextAlways OrElse MouseIsOver Then
            Dim r As New RectangleF(4, 0, Width - 8, Height)
            Using b As New SolidBrush(TextColor),
                  sf As New StringFormat With {.LineAlignment = StringAlignment.Center}
                g.DrawString(Text, Font, b, r, sf)
                sf.Alignment = StringAlignment.Far
                g.DrawString(_Value.ToString, Font, b, r, sf)
            End Using
        End If
    End Sub

End Class
