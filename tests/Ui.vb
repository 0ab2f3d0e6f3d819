Imports System.Threading

''' <summary>
''' Runs every test body on one user-interface thread with a message loop, where the program's
''' main window (one instance, as Sub Main creates it) lives for the whole test run.
''' </summary>
Friend Module Ui
    Private _thread As Control
    Public SeenLoadingForm As Boolean
    ''' <summary>
    ''' Modal windows that no test answered; each is cancelled after a few seconds so that a
    ''' failing test cannot stall the run, and the test that left it fails.
    ''' </summary>
    Public ReadOnly Unanswered As New List(Of String)
    Private ReadOnly _seen As New Dictionary(Of Form, Date)

    Public Sub Run(ByVal body As Action)
        If _thread Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim loop_ As New Thread(Sub()
                                        _thread = New Control()
                                        _thread.CreateControl()
                                        Dim watchdog As New System.Windows.Forms.Timer With {.Interval = 500}
                                        AddHandler watchdog.Tick, AddressOf CancelForgottenDialogs
                                        watchdog.Start()
                                        ready.Set()
                                        Application.Run()
                                    End Sub)
            loop_.IsBackground = True
            loop_.SetApartmentState(ApartmentState.STA)
            loop_.Start()
            ready.WaitOne()
        End If
        Unanswered.Clear()
        Dim result As IAsyncResult = _thread.BeginInvoke(body)
        Assert.True(result.AsyncWaitHandle.WaitOne(120000), "the test did not finish")
        _thread.EndInvoke(result)
        Assert.Empty(Unanswered)
    End Sub

    Private Sub CancelForgottenDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In _seen.Keys.Where(Function(k) Not k.Visible).ToList()
            _seen.Remove(f)
        Next
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not TypeOf f Is ProgressForm Then
                If Not _seen.ContainsKey(f) Then _seen(f) = Now
                If Now - _seen(f) > TimeSpan.FromSeconds(4) Then
                    Unanswered.Add(f.GetType().Name & ": " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>The main window, started once: shown, and its loading form gone.</summary>
    Public Function Window() As MainForm
        Dim form As MainForm = Core.AppWindows.GetMainWindow()
        If Not form.Visible Then
            Dim watcher As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler watcher.Tick, Sub() SeenLoadingForm = SeenLoadingForm OrElse Application.OpenForms.OfType(Of ProgressForm)().Any()
            watcher.Start()
            form.Show()
            WaitFor(Function() SeenLoadingForm AndAlso Not Application.OpenForms.OfType(Of ProgressForm)().Any())
            watcher.Stop()
        End If
        Return form
    End Function

    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 15)
        Dim deadline As Date = Now.AddSeconds(seconds)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub
End Module
