<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensMaximizedAfterTheLoadingFormClosesItself()
        Dim form As MainForm = Core.AppWindows.GetMainWindow()
        Dim seenLoading As Boolean = False
        Dim watcher As New Timer With {.Interval = 50}
        AddHandler watcher.Tick, Sub() seenLoading = seenLoading OrElse Application.OpenForms.OfType(Of ProgressForm)().Any()
        watcher.Start()
        form.Show()
        Dim deadline As Date = Now.AddSeconds(10)
        Do While Now < deadline AndAlso Not (seenLoading AndAlso Not Application.OpenForms.OfType(Of ProgressForm)().Any())
            Application.DoEvents()
        Loop
        watcher.Stop()
        Assert.True(seenLoading)
        Assert.False(Application.OpenForms.OfType(Of ProgressForm)().Any())
        Assert.True(form.IsHandleCreated AndAlso form.Visible)
        Assert.Equal(FormWindowState.Maximized, form.WindowState)
        Assert.Equal(StringTable.GetString806(), form.Text)
    End Sub
End Class
