''' <summary>
''' A small modal dialog: a text in a label, a title and an OK button.
''' </summary>
Public Class Form_Messages
    Inherits Form

    Private ReadOnly Lbl_Message As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(10)}
    Private ReadOnly Btn_OK As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

    Public Sub New()
        ClientSize = New Size(420, 200)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(Lbl_Message)
        Controls.Add(Btn_OK)
        AcceptButton = Btn_OK
    End Sub

    Friend Sub MessageShow(txt As String, title As String, alignment As ContentAlignment)
        Lbl_Message.Text = txt
        Lbl_Message.TextAlign = alignment
        Text = title
        ShowDialog()
    End Sub

End Class
