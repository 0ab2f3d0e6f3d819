<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensAfterTheLoadingFormClosesItself()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   ' SeenLoadingForm keeps its value across tests. It is set only while Ui.Window
                   ' first shows the window.
                   Assert.True(Ui.SeenLoadingForm)
                   Assert.False(Application.OpenForms.OfType(Of ProgressForm)().Any())
                   Assert.True(form.IsHandleCreated AndAlso form.Visible)
                   Assert.Equal(StringTable.GetString806(), form.Text)
               End Sub)
    End Sub
End Class
