Module Program
    ''' <summary>
    ''' Starts the program with its main window.
    ''' </summary>
    Sub Main()
        Application.Run(Core.AppWindows.GetMainWindow())
    End Sub
End Module
