''' <summary>
''' Shows the list of voice commands in a zoomable text box and runs the command whose word is
''' double-clicked. Closing by the user only hides the form and clears the shared Form2_IsVisible
''' flag, so this instance stays alive. Moves are stored in shared position fields, limited by
''' LimitFormPosition and written with Save_INI, but only while EventsAreEnabled is true. A
''' Ctrl+wheel zoom is copied into the shared zoom factors of this form and Form3, then reapplied
''' through SetZoom.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = AppTitleAndVersion(False) & " - Voice commands"
        ShowVoiceCommands()
        LimitFormPosition(Me)
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a Windows shutdown or the owner closing lets the form really close; any other
        ' reason, such as the user's close button, is cancelled and the form is hidden instead.
        If e.CloseReason <> CloseReason.WindowsShutDown And e.CloseReason <> CloseReason.FormOwnerClosing Then
            Form2_IsVisible = False
            Hide()
            e.Cancel = True
        End If
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   MOVE
    ' --------------------------------------------------------------------------------------------
    Private Sub Form2_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        ' Moves made while EventsAreEnabled is false are neither recorded nor saved.
        If Not EventsAreEnabled Then Return
        Form2_PositionX = Location.X
        Form2_PositionY = Location.Y
        LimitFormPosition(Me)
        Save_INI()
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   ZOOM
    ' --------------------------------------------------------------------------------------------
    Private Sub TextBox1_MouseWheel(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseWheel
        If My.Computer.Keyboard.CtrlKeyDown Then
            ' The text box has already applied the wheel zoom, so its current factor is read back
            ' and shared with both forms.
            ZoomFactor_Form2 = TextBox1.ZoomFactor
            ZoomFactor_Form3 = TextBox1.ZoomFactor
            SetZoom()
        End If
    End Sub
    Friend Sub SetZoom()
        ' A stored factor of zero, meaning none was set, becomes 1, which is normal size.
        If ZoomFactor_Form2 = 0 Then ZoomFactor_Form2 = 1
        TextBox1.SaveScroll()
        ' Setting a different value first makes the next assignment a real change, so the stored
        ' factor is applied even when it equals the current one.
        TextBox1.ZoomFactor = 0.1
        TextBox1.ZoomFactor = ZoomFactor_Form2
        TextBox1.RestoreScroll()
    End Sub

    ' --------------------------------------------------------------------------------------------
    '   SHOW VOICE COMMANDS
    ' --------------------------------------------------------------------------------------------

    Friend Sub ShowVoiceCommands()
        ' Replacing the text removes any coloring, so the coloring must run again after each load.
        TextBox1.Text = GetVoiceCommands()
        TextBox1.ColorAllTextForCommands()
    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        ' The selection is widened first, so the decoder gets the full word and the position where
        ' it starts.
        TextBox1.SelectCompleteWord_Long()
        DecodeManualCommands(TextBox1.Text, TextBox1.SelectionStart, TextBox1.SelectedText)
    End Sub

    ' ===========================================================================================
    '  ACTIVATE THE FORM WHEN A CHILD CONTROL IS CLICKED (WM_PARENTNOTIFY)
    ' ===========================================================================================
    <DebuggerStepThrough()>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Message 528 is WM_PARENTNOTIFY. The form is activated only when it lacks focus, and the
        ' message is still passed on to the base class.
        If m.Msg = 528 Then If Not Focused Then Activate()
        MyBase.WndProc(m)
    End Sub

End Class
