''' <summary>
''' Helpers shared by the forms and modules.
''' </summary>
Module Module_Utils

    ' The invariant culture, so the numbers shown do not depend on the user's settings.
    Friend ReadOnly GCI As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture

    ' False until the start is done: moves and changes made before are neither acted on nor saved.
    Friend EventsAreEnabled As Boolean

    Friend Function AppTitleAndVersion(withBuild As Boolean) As String
        Dim v As Version = My.Application.Info.Version
        Dim s As String = My.Application.Info.AssemblyName & " V" & v.Major & "." & v.Minor
        If withBuild Then s &= "." & v.Build
        Return s
    End Function

    ' Moves a form back inside the screen's working area when it lies partly outside.
    Friend Sub LimitFormPosition(f As Form)
        Dim wa As Rectangle = Screen.FromControl(f).WorkingArea
        Dim x As Integer = Math.Max(wa.Left, Math.Min(f.Left, wa.Right - f.Width))
        Dim y As Integer = Math.Max(wa.Top, Math.Min(f.Top, wa.Bottom - f.Height))
        If x <> f.Left OrElse y <> f.Top Then f.Location = New Point(x, y)
    End Sub

End Module
