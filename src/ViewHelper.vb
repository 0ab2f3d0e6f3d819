Public Class ViewHelper
    ''' <summary>
    ''' Shows a window, restores it if it is minimized and brings it to the front.
    ''' </summary>
    Public Shared Sub ShowWindow(ByVal window As Form)
        window.Show()
        If window.WindowState = FormWindowState.Minimized Then window.WindowState = FormWindowState.Normal
        window.BringToFront()
        window.Activate()
    End Sub
End Class
