' Handles the main window's UI events: it keeps the file-type and output-folder check boxes in
' consistent states, collects output settings before a conversion run, and opens dialogs, links
' and converted files. StartConversion fixes _targetFolder and _nameSuffix from the controls and
' then calls RunAllItems on the UI thread, while ConvertWorker's DoWork separately runs
' RunIfTargetExtension. When the form is first shown, FetchSettingsAsync shows a modal progress
' form and then starts a background thread that posts a request and stores the reply in
' _fontFamily and, when it parses, in AppState fields. WaitForLoad pumps messages until that reply
' replaces the GetString34 text in _fontFamily. CloseWord shuts down the COM object in
' _wordApplication, and closing the form asks for confirmation and then ends the process.
Imports System.IO
Imports System.Threading
Imports Newtonsoft.Json
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub CloseWord()
        Try
            ' The test reads as (_wordApplication Is Nothing) = False, so the block runs only
            ' while a COM object is still held.
            If _wordApplication Is Nothing = False Then
                ' The nine properties of the returned object are set to True before the method
                ' call on _wordApplication. Any COM failure is swallowed, so this can be called
                ' when the object is already gone.
                Dim options As Object = CallByName(_wordApplication, Resources.StringTable.GetString428(), CallType.Get)
                CallByName(options, Resources.StringTable.GetString429(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString430(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString431(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString432(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString433(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString434(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString435(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString436(), CallType.Let, True)
                CallByName(options, Resources.StringTable.GetString437(), CallType.Let, True)
                options = Nothing
                ' The method named by GetString545 is late-bound with no arguments; clearing the
                ' field afterwards makes a second CloseWord call skip the whole block.
                CallByName(_wordApplication, Resources.StringTable.GetString545(), CallType.Method)
                _wordApplication = Nothing
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ConfirmStop(sender As Object, e As EventArgs) Handles StopConvertButton.Click
        ' The label is changed before the question is asked, so it stays changed even when the
        ' user answers No, which leaves _stopRequested untouched.
        ActivityLabel.Text = Resources.StringTable.GetString546()
        Dim answer As MsgBoxResult
        answer = MsgBox(Resources.StringTable.GetString547(), MsgBoxStyle.YesNo, Resources.StringTable.GetString548())
        If answer = MsgBoxResult.Yes Then
            ' _stopRequested is only ever set True here and is never reset in this form.
            _stopRequested = True
        End If
    End Sub

    Private Sub HideFolderOptions(sender As Object, e As EventArgs) Handles CancelFolderButton.Click
        FolderOptionsPanel.Visible = False
    End Sub

    Private Sub OnWordDocumentsChanged(sender As Object, e As EventArgs) Handles WordDocumentsCheck.CheckedChanged
        ExclusiveCheck(WordDocumentsCheck)
    End Sub

    ''' <summary>
    ''' Ticking the passed box clears AllWordFilesCheck and PatternCheck, whose own CheckedChanged
    ''' handlers then fire but find themselves unchecked. Unticking never ticks another box, so all
    ''' three file-type boxes can end up clear.
    ''' </summary>
    Public Sub ExclusiveCheck(checkBox As CheckBox)
        If checkBox.Checked = True Then
            AllWordFilesCheck.Checked = False
            PatternCheck.Checked = False
        End If
    End Sub

    Private Sub OnPatternChanged(sender As Object, e As EventArgs) Handles PatternCheck.CheckedChanged
        ' Ticking AllWordFilesCheck or WordDocumentsCheck also clears PatternCheck, which
        ' re-enters this handler through its Else branch and disables the combo.
        If PatternCheck.Checked = True Then
            AllWordFilesCheck.Checked = False
            WordDocumentsCheck.Checked = False
            ' The pattern combo is usable only while PatternCheck is ticked.
            PatternCombo.Enabled = True
        Else
            PatternCombo.Enabled = False
        End If
    End Sub

    Private Sub OnAllWordFilesChanged(sender As Object, e As EventArgs) Handles AllWordFilesCheck.CheckedChanged
        If AllWordFilesCheck.Checked = True Then
            PatternCheck.Checked = False
            WordDocumentsCheck.Checked = False
        End If
    End Sub

    Private Sub OnChooseOtherFolderClicked(sender As Object, e As EventArgs) Handles ChooseOtherFolderButton.Click
        FolderOptionsPanel.Visible = False
        SelectFolder()
    End Sub

    Public Sub ResizeColumns() Handles Me.Resize
        ' Columns are sized from the form width, for example a width of 1000 gives 310, 210 and
        ' 150 pixels for columns 0, 2 and 3; columns 1 and 4 keep their widths, and a missing
        ' column is silently skipped.
        On Error Resume Next
        FileList.Columns(0).Width = CInt(Width * 0.31)
        FileList.Columns(2).Width = CInt(Width * 0.21)
        FileList.Columns(3).Width = CInt(Width * 0.15)
    End Sub

    Private Sub OnConvertWorkerDoWork(sender As Object, e As DoWorkEventArgs) Handles ConvertWorker.DoWork
        ' DoWork runs on a BackgroundWorker thread, so RunIfTargetExtension executes off the UI
        ' thread.
        RunIfTargetExtension()
    End Sub

    Private Sub OnHelpClicked(sender As Object, e As EventArgs) Handles HelpItem.Click
        ViewHelper.ShowWindow(Core.AppWindows.GetMainWindow())
    End Sub

    Private Sub OnAboutClicked(sender As Object, e As EventArgs) Handles AboutItem.Click
        ViewHelper.ShowWindow(Core.AppWindows.GetMainWindow())
    End Sub

    Private Sub PickBackColor(sender As Object, e As EventArgs) Handles WindowColourToolButton.Click
        Dim colorPicker As ColorDialog = PaletteDialog
        ' Presetting the dialog to the current colour means a cancelled dialog hands back that
        ' same colour, so the reassignments below leave the look unchanged.
        colorPicker.Color = BackColor
        colorPicker.ShowDialog()
        BackColor = colorPicker.Color
        BusyPanel.BackColor = colorPicker.Color
        InformationPanel.BackColor = colorPicker.Color
        FolderOptionsPanel.BackColor = colorPicker.Color
        ViewOptionsPanel.BackColor = colorPicker.Color
        ' The colour is also applied to the window returned by GetMainWindow, besides this form
        ' and its four panels.
        Core.AppWindows.GetMainWindow().BackColor = colorPicker.Color
        colorPicker = Nothing
    End Sub

    Private Sub OnReloadClicked(sender As Object, e As EventArgs)
        ShowConvertPanel()
    End Sub

    Private Sub OnAddFilesClicked(sender As Object, e As EventArgs)
        SelectFiles()
        ActivityLabel.Text = Resources.StringTable.GetString34()
    End Sub

    Private Sub OnAddFolderClicked(sender As Object, e As EventArgs)
        SelectFolder()
        ActivityLabel.Text = Resources.StringTable.GetString34()
    End Sub

    Private Sub OnClearListClicked(sender As Object, e As EventArgs) Handles ClearListToolButton.Click
        ConfirmClearList(FileList, Resources.StringTable.GetString368())
    End Sub

    Private Sub OpenHomepage2(sender As Object, e As EventArgs)
        Process.Start(AppState.WEBSITE_URL)
    End Sub

    Private Sub OnReloadRequested(sender As Object, e As EventArgs)
        ShowConvertPanel()
    End Sub

    Private Sub OnExitClicked(sender As Object, e As EventArgs)
        Close()
    End Sub

    Private Sub OpenProjectPage(sender As Object, e As EventArgs) Handles ProjectPageLabel.Click
        Process.Start(AppState.WEBSITE_URL)
    End Sub

    Private Sub OpenConvertedFile(sender As Object, e As MouseEventArgs) Handles FileList.MouseDoubleClick
        ' Column 4 of the first selected row holds the output path; when it equals the GetString34
        ' text a message is shown instead of Process.Start opening it with its associated program.
        ' On Error Resume Next keeps any failure from being raised.
        On Error Resume Next
        If FileList.Items(FileList.SelectedIndices(0)).SubItems(4).Text = Resources.StringTable.GetString34() Then
            MsgBox(Resources.StringTable.GetString549(), MsgBoxStyle.OkOnly)
        Else
            Process.Start(FileList.Items(FileList.SelectedIndices(0)).SubItems(4).Text)
        End If
    End Sub

    Private Sub HideConvertPanel(sender As Object, e As EventArgs) Handles CancelConvertButton.Click
        ConvertPanel.Visible = False
    End Sub

    Private Sub StartConversion(sender As Object, e As EventArgs) Handles ProcessButton.Click
        ' With an empty list the run stops before any folder is created or setting changed.
        If FileList.Items.Count = 0 Then
            MsgBox(Resources.StringTable.GetString550(), MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If TimestampFolderCheckBox.Checked Then
            ' Now is turned into text, then each Replace scans from position 1 with count -1,
            ' replacing every occurrence of the string-table text before the result becomes a
            ' folder name.
            _timestampText = Now
            _timestampText = Replace(_timestampText, Resources.StringTable.GetString228(), Resources.StringTable.GetString281(), 1, -1)
            _timestampText = Replace(_timestampText, Resources.StringTable.GetString277(), Resources.StringTable.GetString34(), 1, -1)
            ' CreateDirectory also creates missing parent folders and does not fail if the folder
            ' exists; the same combined path is then kept in _targetFolder for the run.
            Directory.CreateDirectory(TargetFolderText.Text & Resources.StringTable.GetString287() & _timestampText)
            _targetFolder = TargetFolderText.Text & Resources.StringTable.GetString287() & _timestampText
        Else
            _targetFolder = TargetFolderText.Text
        End If
        If NameSuffixText.Text = Resources.StringTable.GetString34() Then
            ' A No answer exits here after _targetFolder has already been updated but before the
            ' busy panel appears.
            If SameFolderCheckBox.Checked = True Then
                Dim answer As MsgBoxResult = MsgBox(Resources.StringTable.GetString551(), MsgBoxStyle.YesNo, Resources.StringTable.GetString552())
                If answer = MsgBoxResult.Yes Then
                    _nameSuffix = Resources.StringTable.GetString34()
                Else
                    Exit Sub
                End If
            Else
                _nameSuffix = Resources.StringTable.GetString34()
            End If
        Else
            ' A non-empty suffix box becomes a prefixed suffix. An empty box clears _nameSuffix,
            ' and if "same folder" is ticked the user must confirm this first.
            _nameSuffix = Resources.StringTable.GetString342() & NameSuffixText.Text
        End If
        ConvertPanel.Visible = False
        BusyPanel.Visible = True
        ' Lets the busy panel paint before RunAllItems blocks the UI thread.
        Application.DoEvents()
        ' RunAllItems runs synchronously, so the busy panel is hidden and the label reset only
        ' after it returns.
        RunAllItems()
        BusyPanel.Visible = False
        ActivityLabel.Text = Resources.StringTable.GetString34()
    End Sub

    Private Sub ToggleTargetFolder(sender As Object, e As EventArgs) Handles TargetFolderCheckBox.CheckedChanged
        ' CheckedChanged fires only on a real change, which stops the two handlers looping.
        ' Ticking this box clears SameFolderCheckBox, whose handler sets this box to True again
        ' (no event, no change) and re-enables the folder text, button and timestamp box.
        If TargetFolderCheckBox.Checked = True Then
            ' The target-folder and same-folder boxes are always set to opposite states. Saving
            ' to a chosen folder clears and locks the suffix box.
            SameFolderCheckBox.Checked = False
            NameSuffixText.Text = Resources.StringTable.GetString34()
            NameSuffixText.Enabled = False
        Else
            SameFolderCheckBox.Checked = True
            NameSuffixText.Text = Resources.StringTable.GetString553()
            NameSuffixText.Enabled = True
        End If
    End Sub

    Private Sub ToggleSameFolder(sender As Object, e As EventArgs) Handles SameFolderCheckBox.CheckedChanged
        ' Same-folder output also unticks and locks the timestamp box, so StartConversion never
        ' builds a timestamp subfolder in that mode.
        If SameFolderCheckBox.Checked = True Then
            TargetFolderCheckBox.Checked = False
            TargetFolderText.Enabled = False
            TargetFolderButton.Enabled = False
            TimestampFolderCheckBox.Checked = False
            TimestampFolderCheckBox.Enabled = False
        Else
            TargetFolderCheckBox.Checked = True
            TargetFolderText.Enabled = True
            TargetFolderButton.Enabled = True
            TimestampFolderCheckBox.Checked = True
            TimestampFolderCheckBox.Enabled = True
        End If
    End Sub

    Private Sub BrowseFolder(sender As Object, e As EventArgs) Handles TargetFolderButton.Click
        FolderBrowserDialog1.Description = Resources.StringTable.GetString554()
        ' The dialog result is ignored, so on cancel the text box takes whatever SelectedPath the
        ' dialog already held.
        FolderBrowserDialog1.ShowDialog()
        TargetFolderText.Text = FolderBrowserDialog1.SelectedPath
    End Sub

    Private Sub AddSourceFont(sender As Object, e As EventArgs) Handles AddFontButton.Click
        ' Contains compares each item with Equals, so only an exact, case-sensitive match of the
        ' typed name counts as a duplicate.
        If FontList.Items.Contains(FontNameCombo.Text) = False Then
            FontList.Items.Add(FontNameCombo.Text)
        Else
            MsgBox(Resources.StringTable.GetString555(), MsgBoxStyle.OkOnly)
        End If
    End Sub

    Private Sub OnRemoveSelectedClicked(sender As Object, e As EventArgs)
        RemoveSelectedItems()
    End Sub

    Private Sub ShowSettings(sender As Object, e As System.EventArgs) Handles SettingsSplitButton.ButtonClick
        Core.AppWindows.GetSettingsWindow().ShowDialog()
    End Sub

    Private Sub WaitForLoad()
        ' The loop below pumps UI messages until the thread started in FetchSettingsAsync stores a
        ' reply in _fontFamily; if that value already differs, the panel is hidden at once.
        If _fontFamily.Equals(Resources.StringTable.GetString34()) Then
            FirstLabel.Text = Resources.StringTable.GetString556()
            OtpPanel.BringToFront()
            OtpPanel.Show()

            While _fontFamily = Resources.StringTable.GetString34()
                Application.DoEvents()
            End While
        End If
        OtpPanel.Hide()
        ViewHelper.ShowWindow(Core.AppWindows.GetMainWindow())
    End Sub

    Private Sub OnCancelWait(sender As Object, e As EventArgs) Handles RegisterItem.Click
        WaitForLoad()
    End Sub

    Private Function SendRequest(ByVal entryText As String) As String
        ' The payload pairs the given text with four AppState values; PostRequest sends it to the
        ' GetString557 target and its returned text becomes this function's result.
        Dim dataToSend As New ApiClient.RequestPayload
        dataToSend.KDKey = entryText
        dataToSend.CODEA = AppState.SUBSCRIPTION_CODE
        dataToSend.CODEB = AppState.AFFILIATION_CODE
        dataToSend.CODEC = AppState.MACHINE_CONSTANT_ID
        dataToSend.CODED = AppState.APP_VERSION
        Return ApiClient.PostRequest(Resources.StringTable.GetString557(), dataToSend)
    End Function

    Private Sub FetchSettingsAsync(sender As Object, e As EventArgs) Handles Me.Shown
        _progressForm = New ProgressForm
        ' ShowDialog blocks this handler until the progress form closes, so the request thread is
        ' created only after that.
        _progressForm.ShowDialog()
        Dim fileOpener As New Thread(Sub()
                                         _fontFamily = SendRequest(AppState.STANDARD_LICENSING_ADDRESS)
                                         ' A reply containing the GetString807 text is parsed as a
                                         ' ResponseModel; if KruToMan contains the GetString808
                                         ' text it is split on '|', e.g. "a|b|7" gives REGD_A "a",
                                         ' PROCEED_W "b" and a server level of 7.
                                         If _fontFamily.Contains(Resources.StringTable.GetString807()) Then
                                             Try
                                                 Dim CONVERTED_REGD_B_DATA = New ApiClient.ResponseModel
                                                 CONVERTED_REGD_B_DATA = JsonConvert.DeserializeObject(Of ApiClient.ResponseModel)(_fontFamily)
                                                 If CONVERTED_REGD_B_DATA.KruToMan.Contains(Resources.StringTable.GetString808()) Then
                                                     ' LICENSE_CHECK_DONE is set before the split, so it
                                                     ' stays True even when fewer than two fields make
                                                     ' the indexing throw into the outer Catch below.
                                                     AppState.LICENSE_CHECK_DONE = True
                                                     Dim KruToManSplit As String() = CONVERTED_REGD_B_DATA.KruToMan.Split(New Char() {"|"c})
                                                     AppState.REGD_A = KruToManSplit(0)
                                                     AppState.PROCEED_W = KruToManSplit(1)
                                                     Try
                                                         ' Convert.ToInt16 accepts only -32768 to 32767; a
                                                         ' missing third field, non-numeric text or an
                                                         ' out-of-range value is swallowed, so no
                                                         ' newer-version message is shown.
                                                         Dim ServerVersionLevel As Integer = Convert.ToInt16(KruToManSplit(2))
                                                         If ServerVersionLevel > AppState.CURRENT_REVISION Then
                                                             MessageBox.Show(Resources.StringTable.GetString809())
                                                         End If
                                                     Catch
                                                     End Try
                                                 Else
                                                     AppState.REGD_A = CONVERTED_REGD_B_DATA.KruToMan
                                                     AppState.LICENSE_CHECK_DONE = False
                                                 End If
                                             Catch ex As Exception
                                                 ' The message box is raised from this background
                                                 ' thread, not the UI thread.
                                                 MessageBox.Show(ex.ToString)
                                             End Try
                                         Else
                                             ' Any other reply is still parsed; on success REGD_A
                                             ' takes KruToMan and the flag is cleared, while a
                                             ' parse failure leaves both AppState values as they
                                             ' were.
                                             Try
                                                 Dim CONVERTED_REGD_B_DATA = New ApiClient.ResponseModel
                                                 CONVERTED_REGD_B_DATA = JsonConvert.DeserializeObject(Of ApiClient.ResponseModel)(_fontFamily)
                                                 AppState.REGD_A = CONVERTED_REGD_B_DATA.KruToMan
                                                 AppState.LICENSE_CHECK_DONE = False
                                             Catch
                                             End Try
                                         End If
                                     End Sub)
        ' A background thread does not keep the process alive, so the app can exit while the
        ' request is still pending.
        fileOpener.IsBackground = True
        fileOpener.Start()
    End Sub

    Private Sub ConfirmClose2(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Yes ends the whole process with exit code 1 at once, background threads included; No
        ' cancels the close and the form stays open.
        If MessageBox.Show(Resources.StringTable.GetString558(), Resources.StringTable.GetString559(), MessageBoxButtons.YesNo) = DialogResult.Yes Then
            Environment.Exit(1)
        Else
            e.Cancel = True
        End If
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, and the Finally makes the base
            ' Dispose run even if that release throws.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
