''' <summary>
''' The script engine that MainForm creates by its ProgId and uses to build replacement text.
''' </summary>
Public Interface ComAutomationHost
    Property Language As String
    Function Eval(ByVal Expression As String) As Object
End Interface
