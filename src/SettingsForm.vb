''' <summary>
''' The settings window: the conversion options, shown as a dialog.
''' </summary>
Public Class SettingsForm
    Inherits Form

    Public Sub New()
        Text = StringTable.GetString593()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Size = New Size(320, 140)
        Dim closeButton As New Button With {.Text = StringTable.GetString606(), .DialogResult = DialogResult.OK, .Location = New Point(110, 60)}
        Controls.Add(closeButton)
        AcceptButton = closeButton
    End Sub
End Class
