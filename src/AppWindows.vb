Namespace Core
    ''' <summary>
    ''' The program's windows, one instance each, so every caller reaches the window that is shown.
    ''' </summary>
    Public Class AppWindows
        Public Shared Function GetMainWindow() As MainForm
            Return My.Forms.MainForm
        End Function

        Public Shared Function GetSettingsWindow() As SettingsForm
            Return My.Forms.SettingsForm
        End Function
    End Class
End Namespace
