Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection

''' <summary>
''' The licence job: the main window's request, joined as the register action joins it, against the
''' stand-in licence server (which always refuses), a garbled reply and no server at all.
''' </summary>
Public Class LicenceTests
    ''' <summary>
    ''' Reflection handle on MainForm's private _fontFamily field. These tests read and write it as
    ''' the text of the licence server's reply.
    ''' </summary>
    Private Shared ReadOnly ReplyField As FieldInfo = GetType(MainForm).GetField("_fontFamily", BindingFlags.NonPublic Or BindingFlags.Instance)

    ''' <summary>
    ''' Starts the stand-in with these arguments (none when Nothing), sends the request again as the
    ''' shown window does, waits for the reply (and its parsing) through the register action and
    ''' returns the server's log. AppState.REGD_A is emptied first.
    ''' </summary>
    Private Shared Function Check(ByVal form As MainForm, ByVal args As String) As String()
        Dim log As New ConcurrentQueue(Of String)
        Dim server As Process = Nothing
        ' Waits until the request sent when the window was shown has filled the field. Otherwise
        ' that reply could land after the field is emptied below and be taken for the new one.
        Ui.WaitFor(Function() CStr(ReplyField.GetValue(form)) <> "") ' the request sent when the window was shown
        Try
            If args IsNot Nothing Then
                server = New Process With {.StartInfo = New ProcessStartInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LicenceServer.exe"), args) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
                AddHandler server.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then log.Enqueue(e.Data)
                server.Start()
                server.BeginOutputReadLine()
                ' Nothing is sent until the server has written its first output line.
                Ui.WaitFor(Function() log.Count > 0)
            End If
            ' Both values are emptied so that the waits below see only what this request produces.
            ReplyField.SetValue(form, "")
            AppState.REGD_A = ""
            ' Calls the window's private handler with the form as sender, which sends the request
            ' again.
            GetType(MainForm).GetMethod("FetchSettingsAsync", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {form, EventArgs.Empty})
            form.RegisterItem.PerformClick()
            ' With a garbled reply or no server, REGD_A stays empty. WaitFor does not throw, so it
            ' simply returns after one second.
            Ui.WaitFor(Function() AppState.REGD_A <> "", 1)
            If server IsNot Nothing Then Ui.WaitFor(Function() log.Any(Function(l) l.StartsWith("POST")), 5)
        Finally
            ' Runs even when a wait or assertion above throws, so no server process outlives the
            ' call.
            If server IsNot Nothing AndAlso Not server.HasExited Then server.Kill()
            If server IsNot Nothing Then server.WaitForExit()
        End Try
        ' Holds in every case: the control found by this name stays hidden and the program stays
        ' unlicensed.
        Assert.False(form.Controls.Find(StringTable.GetString52(), True)(0).Visible)
        Assert.False(AppState.IsLicensed)
        Return log.ToArray()
    End Function

    <Fact>
    Public Sub RefusalIsStoredAndTheListStaysCappedAtFiveRows()
        Ui.Run(Sub()
                   Dim form As MainForm = ListTests.EmptyWindow()
                   ' Builds the exact request line the server should log. Doubled braces give
                   ' literal braces and doubled quotes give quotes, with the five AppState values
                   ' in this order.
                   Dim sent As String = String.Format("POST /licence {{""KDKey"":""{0}"",""CODEA"":""{1}"",""CODEB"":""{2}"",""CODEC"":""{3}"",""CODED"":""{4}""}}",
                       AppState.STANDARD_LICENSING_ADDRESS, AppState.SUBSCRIPTION_CODE, AppState.AFFILIATION_CODE, AppState.MACHINE_CONSTANT_ID, AppState.APP_VERSION)
                   ' An empty argument string still starts the server, with no arguments. Only
                   ' Nothing skips starting it.
                   Assert.Contains(sent, Check(form, ""))
                   Assert.Equal("REFUSED", AppState.REGD_A)
                   Dim folder As String = ListTests.NewFolder()
                   ' Six paths, 1.docx to 6.docx, inside an empty folder. The files themselves are
                   ' never created.
                   Dim files As String() = Enumerable.Range(1, 6).Select(Function(i) Path.Combine(folder, i & ".docx")).ToArray()
                   Using answers As New DialogAnswers(DialogAnswers.Files(form.OpenFileDialog1, files), DialogAnswers.Reply(DialogResult.OK))
                       form.SelectFilesButton.PerformClick()
                       Assert.Equal({StringTable.GetString374()}, answers.Messages)
                   End Using
                   ' The program is still unlicensed after the refusal, so only five of the six
                   ' rows are kept.
                   Assert.Equal(5, form.FileList.Items.Count)
                   form.FileList.Items.Clear()
               End Sub)
    End Sub

    <Fact>
    Public Sub GarbledReplyChangesNothing()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Assert.Contains(Check(form, "--garbled"), Function(l) l.StartsWith("POST /licence {"))
                   ' The field holds the server's raw reply text, and REGD_A is left untouched.
                   Assert.Equal("not a licence reply", ReplyField.GetValue(form))
                   Assert.Equal("", AppState.REGD_A)
               End Sub)
    End Sub

    <Fact>
    Public Sub NoServerLeavesTheErrorAsTheReplyAndTheProgramRunning()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Check(form, Nothing)
                   ' The field must hold exactly what a direct ApiClient.PostRequest call with an
                   ' empty payload returns while no server runs.
                   Assert.Equal(ApiClient.PostRequest(StringTable.GetString557(), New ApiClient.RequestPayload), ReplyField.GetValue(form))
                   Assert.Equal("", AppState.REGD_A)
                   Assert.True(form.Visible)
               End Sub)
    End Sub
End Class
