''' <summary>
''' The short loading window shown before the main window; it closes itself.
''' </summary>
Public Class ProgressForm
    Inherits Form

    ''' <summary>
    ''' Started on Shown rather than at construction, so the 1500 ms count begins once the window is
    ''' visible.
    ''' </summary>
    Private WithEvents CloseTimer As New Timer With {.Interval = 1500}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ShowInTaskbar = False
        Size = New Size(360, 90)
        BackColor = Color.WhiteSmoke
        Text = StringTable.GetString806()
        Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
                     .Font = New Font(StringTable.GetString583(), 12.0!), .Text = StringTable.GetString806() & vbCrLf & StringTable.GetString54()})
    End Sub

    Private Sub StartTimer(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        CloseTimer.Start()
    End Sub

    ''' <summary>
    ''' Closing ends the modal ShowDialog in MainForm's FetchSettingsAsync, which only then starts
    ''' the licence request thread; stopping first keeps the timer from ticking again.
    ''' </summary>
    Private Sub CloseWhenDone(ByVal sender As Object, ByVal e As EventArgs) Handles CloseTimer.Tick
        CloseTimer.Stop()
        Close()
    End Sub
End Class
