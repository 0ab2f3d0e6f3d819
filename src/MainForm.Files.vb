' Builds a list of files, picked one by one or found by walking a folder, in the FileList
' ListView, with a cap on row count when AppState.IsLicensed is False, and then runs a per-item
' conversion on a background worker. Callers fill the shared _selectedPaths array and then run
' ProcessSelectedFiles: SelectFiles calls it directly on the UI thread, while ScanFolder runs it
' through AddFilesWorker. Control calls go through late-bound, Invoke-based helpers, so the same
' code works from either thread. RunAllItems copies each row's path into shared fields before it
' starts ConvertWorker. While a worker is busy, the UI thread loops on DoEvents, and
' _stopRequested is the shared flag that ends these loops early.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports GetAllFiles

Partial Public Class MainForm
    Inherits Form

    Dim _isRunning As Boolean = False
    Dim _isWordFile As Boolean = False
    ''' <summary>
    ''' RunAllItems reads this after each ConvertWorker run. It colours the row dark red when the
    ''' flag is True, then clears the flag so the next item starts clean.
    ''' </summary>
    Dim _fileFailed As Boolean = False
    ''' <summary>
    ''' ProcessSelectedFiles, ScanFolder, RemoveSelectedItems and RunAllItems each reset this to
    ''' False when they start, and their loops exit when it is True.
    ''' </summary>
    Dim _stopRequested As Boolean = False
    ''' <summary>
    ''' RunAllItems sets these for each row before it starts ConvertWorker. _currentExtension holds
    ''' the same lowercased three-character key that ProcessSelectedFiles builds, and
    ''' RunIfTargetExtension tests that key.
    ''' </summary>
    Dim _currentPath As String = StringTable.GetString34()
    Dim _currentExtension As String = StringTable.GetString34()
    Dim _statusPrefix As String = StringTable.GetString366()
    Dim _pendingValue As String = StringTable.GetString34()
    ''' <summary>
    ''' Created with CreateObject from a table ProgID while the form is being constructed, before
    ''' the body of New runs, so a failed creation raises an error at construction.
    ''' </summary>
    Dim _scriptEngine As ComAutomationHost = CreateObject(StringTable.GetString367())
    Dim _fontFamily As String = StringTable.GetString34()

    Public Sub New()
        InitializeComponent()
        ' Must come after InitializeComponent, because the menu items and the split button only
        ' exist once it has run.
        SettingsSplitButton.DropDownItems.AddRange(New ToolStripItem() {AboutItem, RegisterItem, HelpItem})
        MainToolStrip.Items.Add(SettingsSplitButton)
    End Sub

    Private Sub HandleClearListRequest(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ConfirmClearList(FileList, StringTable.GetString368())
    End Sub

    ''
    ' // ListView-based method
    Public Sub ConfirmClearList(ByVal list As ListView, ByVal msg As String)

        ' An empty list only shows a message. Otherwise the list is cleared only on a Yes answer,
        ' and the count label is reset to 0 at the same time.
        If FileList.Items.Count = 0 Then
            MsgBox(StringTable.GetString369())
        Else

            Dim answer As MsgBoxResult = MsgBox(msg, MsgBoxStyle.YesNo, StringTable.GetString370())

            If answer = MsgBoxResult.Yes Then
                FileList.Items.Clear()
                ' The integer is turned into text by implicit conversion.
                FileCountLabel.Text = 0
            End If
        End If

    End Sub

    Private Sub HandleAddFilesClick(sender As System.Object, e As System.EventArgs) Handles SelectFilesButton.Click
        SelectFiles()
        ActivityLabel.Text = StringTable.GetString34()
    End Sub

    Private Sub HandleAddFolderClick(sender As System.Object, e As System.EventArgs)
        SelectFolder()
        ActivityLabel.Text = StringTable.GetString34()
    End Sub

    Private Sub HandleAddFilesMenu(sender As System.Object, e As System.EventArgs) Handles AddFilesToolButton.Click
        SelectFiles()
        ActivityLabel.Text = StringTable.GetString34()
    End Sub

    Private Sub HandleAddFolderMenu(sender As System.Object, e As System.EventArgs) Handles AddFolderToolButton.Click
        SelectFolder()
        ActivityLabel.Text = StringTable.GetString34()
    End Sub

    ''
    ' this method sets a property of a control
    ' it checks to see if the control is owned by the calling thread
    ' if it is not, the call is passed to the UI thread through the delegate
    Private Sub SetPropertyThreadSafe(ByVal ctl As Object, ByVal target As Object, ByVal value As String)

        If CallByName(ctl, StringTable.GetString371(), CallType.Get) Then
            Dim handler As New SetPropertyHandler(AddressOf SetPropertyThreadSafe)
            ' The delegate points back to this same method, so the re-invoked call runs on the UI
            ' thread, takes the Else branch, and writes value to target by late binding. ctl is
            ' the control whose thread is checked, and target is the object written to.
            Me.Invoke(handler, ctl, target, value)
        Else
            CallByName(target, StringTable.GetString372(), CallType.Let, value)

        End If

    End Sub

    Private Sub AddItemToListSafe(ByVal list As ListBox, ByVal item As String)
        ' Same marshal-and-retry pattern as SetPropertyThreadSafe. A string the ListBox already
        ' holds is not added a second time.
        If list.InvokeRequired Then
            Dim handler As New AddListItemHandler(AddressOf AddItemToListSafe)
            Me.Invoke(handler, list, item)
        Else
            If list.Items.Contains(item) = False Then
                list.Items.Add(item)

            End If

        End If
    End Sub

    Private Sub ProcessSelectedFiles()

        ' A failing statement moves on to the next one, so one bad path does not abort the whole
        ' batch.
        On Error Resume Next
        _stopRequested = False
        ' Precondition: the caller has already filled _selectedPaths.
        Dim lastIndex As Integer = _selectedPaths.Length - 1


        ' If 5 or more rows already exist before any adding, nothing is added, and _stopRequested
        ' is set so that ScanFolder ends its walk too.
        If AppState.IsLicensed = False Then
            If FileList.Items.Count >= 5 Then
                MsgBox(StringTable.GetString373(), MsgBoxStyle.OkOnly, Nothing)
                _stopRequested = True
                Exit Sub
            End If

        End If

        Dim rowCount As Integer = 0
        rowCount = FileList.Items.Count


        For i As Integer = 0 To lastIndex
            If AppState.IsLicensed = False Then
                ' Checked again for each file. For example, with 3 rows and 4 selected files, rows
                ' 4 and 5 are added and the third pass stops. This path leaves _stopRequested
                ' False.
                If FileList.Items.Count >= 5 Then
                    MsgBox(StringTable.GetString374(), MsgBoxStyle.OkOnly, Nothing)
                    Exit For
                End If
            End If

            ' rowCount starts at the existing row count and rises once per file that is not
            ' skipped by prefix. With 2 rows already, the first status shows 2.
            SetPropertyThreadSafe(ActivityLabel, ActivityLabel, String.Concat(StringTable.GetString375(), CStr(rowCount), StringTable.GetString376()))
            If _stopRequested = True Then
                Exit Sub
            End If


            Dim file = _selectedPaths(i)

            Dim actualFileName As String = Path.GetFileName(file)

            ' Takes the first two characters of the name, or fewer if the name is shorter. Names
            ' whose prefix matches the table entry are skipped and not counted.
            Dim namePrefix As String = Mid(actualFileName, 1, 2)

            If namePrefix = StringTable.GetString377() Then
                GoTo NextFile
            End If

            ' Keeps the dot plus the next two characters, lowercased. ".ABCD" becomes ".ab", so
            ' longer extensions share a key with their three-character start. A file with no
            ' extension gives an empty key.
            Dim fileExtension As String = Mid(Path.GetExtension(file), 1, 3).ToLower

            Select Case fileExtension
                ' Rows for the two matching keys get image 0. Every other file gets image 3 below.
                Case StringTable.GetString378(), StringTable.GetString379()
                    _isWordFile = True
                    AddListRow(FileList, 0, actualFileName, file)
            End Select

            ' _isWordFile is a per-file flag. True means the row was already added above with
            ' image 0, so the default row with image 3 is skipped and the flag is cleared for the
            ' next file.
            If _isWordFile = False Then
                AddListRow(FileList, 3, actualFileName, file)
            Else
                _isWordFile = False
            End If

            rowCount += 1

NextFile:
        Next


    End Sub

    ''' <summary>
    ''' Every member here is reached by CallByName with names from the string table. The thread
    ''' check and the re-invoke through a delegate to this method work as in SetPropertyThreadSafe.
    ''' </summary>
    Private Sub AddListRow(ByVal list As Object, ByVal imageIndex As Integer, ByVal fileName As String, ByVal filePath As String)

        If CallByName(list, StringTable.GetString371(), CallType.Get) Then
            Dim handler As New AddRowHandler(AddressOf AddListRow)
            Me.Invoke(handler, list, imageIndex, fileName, filePath)
        Else
            ' A collection member is called with filePath, and the row is added only when that
            ' call returns False. The new row carries filePath, fileName and imageIndex.
            If CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString381(), CallType.Get, filePath) = False Then
                CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString382(), CallType.Method, filePath, fileName, imageIndex)

                ' Each of these four appends finds the new row as item count minus one, measured
                ' at the time of the call. For example, a count of 7 gives index 6. Nothing else
                ' is added in between, so all four target the same row. RunAllItems reads
                ' sub-items 1 to 3, so their order matters.
                CallByName(CallByName(CallByName(list, StringTable.GetString383(), CallType.Get, _
                    CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString384(), CallType.Get) - 1), _
                    StringTable.GetString385(), CallType.Get), StringTable.GetString386(), CallType.Method, filePath)
                CallByName(CallByName(CallByName(list, StringTable.GetString383(), CallType.Get, _
                    CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString384(), CallType.Get) - 1), _
                    StringTable.GetString385(), CallType.Get), StringTable.GetString386(), CallType.Method, StringTable.GetString34())
                CallByName(CallByName(CallByName(list, StringTable.GetString383(), CallType.Get, _
                    CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString384(), CallType.Get) - 1), _
                    StringTable.GetString385(), CallType.Get), StringTable.GetString386(), CallType.Method, StringTable.GetString34())
                CallByName(CallByName(CallByName(list, StringTable.GetString383(), CallType.Get, _
                    CallByName(CallByName(list, StringTable.GetString380(), CallType.Get), StringTable.GetString384(), CallType.Get) - 1), _
                    StringTable.GetString385(), CallType.Get), StringTable.GetString386(), CallType.Method, StringTable.GetString34())
            End If

        End If

    End Sub

    Private Sub SelectFiles()

        OpenFileDialog1.Filter = StringTable.GetString387()
        ' FileName is cleared first so that a cancelled dialog gives an empty FileNames array
        ' rather than the previous choice. The dialog result itself is not checked.
        OpenFileDialog1.FileName = vbNullString
        OpenFileDialog1.ShowDialog()
        _selectedPaths = OpenFileDialog1.FileNames


        If _selectedPaths.Length = 0 Then
            Return
        End If

        ActivityLabel.Text = StringTable.GetString388()
        BusyPanel.BringToFront()

        BusyPanel.Visible = True
        ' Lets the busy panel paint before the long loop starts.
        System.Windows.Forms.Application.DoEvents()


        ' Suspends repainting while rows are added. ProcessSelectedFiles runs here on the UI
        ' thread, so its helpers write directly instead of marshalling.
        FileList.BeginUpdate()

        If _selectedPaths.Length > 0 Then
            ProcessSelectedFiles()
            ' Cleared after use, so each caller must fill _selectedPaths again before processing.
            _selectedPaths = Nothing
        End If

        FileCountLabel.Text = FileList.Items.Count
        BusyPanel.Visible = False

        FileList.EndUpdate()

        ' Optionally opens the conversion panel as soon as files are added.
        If OpenConvertPanelCheck.Checked = True Then
            ShowConvertPanel()
        End If

    End Sub

    ''
    ' // choose a folder, then add its files directly or after asking for the options
    Private Sub SelectFolder()
        On Error Resume Next

        FolderBrowserDialog1.Description = StringTable.GetString389()
        ' SelectedPath is set to the table value before the dialog opens. A cancelled dialog
        ' leaves that value in place, and the comparison below then stops with a message.
        FolderBrowserDialog1.SelectedPath = StringTable.GetString34()
        FolderBrowserDialog1.ShowDialog()
        SelectedFolderLabel.Text = FolderBrowserDialog1.SelectedPath

        If SelectedFolderLabel.Text = StringTable.GetString34() Then
            MsgBox(StringTable.GetString390(), MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If

        If ShowFolderOptionsCheck.Checked = True Then
            ' Both sums are Doubles, and they are rounded to Integer when assigned. A height of
            ' 801 gives 400.5 - 210 = 190.5, which is stored as 190 because a half rounds to the
            ' even number.
            FolderOptionsPanel.Top = Me.Height / 2 - 210
            FolderOptionsPanel.Left = Me.Width / 2 - 200
            FolderOptionsPanel.BringToFront()
            FolderOptionsPanel.Visible = True
        Else
            ' Without the options panel, the scan starts at once with the current checkbox and
            ' combo values.
            ScanFolder()
        End If

    End Sub

    Private Sub HandleAddFolderFilesClick(sender As System.Object, e As System.EventArgs) Handles AddFolderFilesButton.Click
        ScanFolder()
    End Sub

    Private Sub ScanFolder()

        FolderOptionsPanel.Visible = False

        ActivityLabel.Text = StringTable.GetString388()

        BusyPanel.BringToFront()
        BusyPanel.Visible = True
        System.Windows.Forms.Application.DoEvents()

        Dim fileCount As Integer = 0

        _stopRequested = False
        Try

            If Directory.Exists(SelectedFolderLabel.Text) Then
                ' The pattern starts as a table default and is replaced by the combo text when
                ' PatternCheck is ticked. Before each GetFiles call, every occurrence of one table
                ' string in it is replaced by another.
                Dim getFileTypes As String = StringTable.GetString391()

                If WordDocumentsCheck.Checked = True Then
                    getFileTypes = StringTable.GetString391()
                End If

                If PatternCheck.Checked = True Then
                    getFileTypes = PatternCombo.Text
                End If

                ' When the radio is unchecked, only the chosen folder is read. Otherwise a
                ' breadth-first walk follows.
                If SubfoldersRadio.Checked = False Then


                    _selectedPaths = CustomDirectory.GetFiles(SelectedFolderLabel.Text, getFileTypes.Replace(StringTable.GetString198(), StringTable.GetString188()), fileCount)

                    If _selectedPaths.Length > 0 Then
                        ' The worker runs ProcessSelectedFiles off the UI thread, and that code
                        ' reaches the list through Me.Invoke. The UI thread therefore has to keep
                        ' pumping messages with DoEvents while it waits; blocking here would hang
                        ' both threads. _selectedPaths must not be replaced until the worker
                        ' is no longer busy.
                        AddFilesWorker.RunWorkerAsync()

                        ' wait for the background worker to finish

                        While AddFilesWorker.IsBusy = True
                            System.Windows.Forms.Application.DoEvents()

                        End While
                        _selectedPaths = Nothing
                    End If
                Else
                    ' lstFolders works as a queue that only grows. iCurrFolder is the next index
                    ' to read, and iTotalFolder stays equal to the list's count. With a root that
                    ' has two subfolders, the total becomes 3 after the root, and indexes 1 and 2
                    ' are read next.
                    Dim lstFolders As New List(Of String)
                    Dim iCurrFolder As Integer = 0
                    Dim iTotalFolder As Integer = 0

                    lstFolders.Add(SelectedFolderLabel.Text)

                    iTotalFolder = 1
                    iCurrFolder = 0

                    Do While iCurrFolder < iTotalFolder
                        Dim strCurrPath As String = lstFolders(iCurrFolder)

                        Try

                            _selectedPaths = CustomDirectory.GetFiles(strCurrPath, getFileTypes.Replace(StringTable.GetString198(), StringTable.GetString188()), fileCount)


                            If _selectedPaths.Length > 0 Then
                                ' Same wait as the non-recursive branch: keep pumping messages
                                ' until the worker stops, and only then clear or reuse
                                ' _selectedPaths.
                                AddFilesWorker.RunWorkerAsync()

                                ' wait for the background worker to finish

                                While AddFilesWorker.IsBusy = True

                                    System.Windows.Forms.Application.DoEvents()

                                End While

                                _selectedPaths = Nothing
                            End If


                        Finally

                            ' The index advances even when GetFiles throws. With no Catch at this
                            ' level, however, the exception leaves the loop and is swallowed by
                            ' the outer Catch, which ends the walk.
                            iCurrFolder = iCurrFolder + 1
                        End Try

                        ' _stopRequested is set by ProcessSelectedFiles when the unlicensed limit is
                        ' reached. That ends the walk.
                        If _stopRequested = True Then Exit Do

                        ' Each folder's files are handled before its subfolders are queued. An
                        ' error listing subfolders is swallowed, so only that branch is skipped
                        ' and the walk goes on.
                        Try


                            ' _selectedPaths is reused as a temporary list of folders, since the
                            ' worker has already finished with it.
                            _selectedPaths = Directory.GetDirectories(strCurrPath)

                            If _selectedPaths.Length > 0 Then
                                iTotalFolder += _selectedPaths.Length
                                lstFolders.AddRange(_selectedPaths)
                            End If
                            _selectedPaths = Nothing

                        Catch ex As Exception

                        End Try

                        If _stopRequested = True Then Exit Do

                    Loop
                End If

            Else
                ' A missing folder returns early, before the count label is updated and before the
                ' conversion panel is opened.
                MsgBox(StringTable.GetString392(), MsgBoxStyle.OkOnly, Nothing)
                BusyPanel.Visible = False
                Exit Sub

            End If

        Catch ex As Exception

        End Try

        ' Runs after any swallowed error too. Unlike the other count updates, this label gets a
        ' table prefix before the number.
        FileCountLabel.Text = StringTable.GetString393() & CStr(FileList.Items.Count())
        BusyPanel.Visible = False

        If OpenConvertPanelCheck.Checked = True Then
            ShowConvertPanel()
        End If

    End Sub

    Private Sub HandleWorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles AddFilesWorker.DoWork
        ' Runs on a worker thread, which is why ProcessSelectedFiles writes to controls through
        ' the Invoke-based helpers.
        ProcessSelectedFiles()
    End Sub

    Private Sub HandleRemoveSelectedButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveSelectedButton.Click
        ActivityLabel.Text = StringTable.GetString394()
        BusyPanel.Visible = True
        ' Lets the busy panel paint before the removal starts.
        System.Windows.Forms.Application.DoEvents()
        RemoveSelectedItems()
        ActivityLabel.Text = StringTable.GetString34()
        BusyPanel.Visible = False
    End Sub

    Private Sub HandleClearClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ClearAllItems()
    End Sub

    Private Sub HandleRemoveSelectedClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolButton.Click
        RemoveSelectedItems()
    End Sub

    Private Sub HandleClearListClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearListButton.Click
        ClearAllItems()
    End Sub

    ''
    ' a method to remove only selected items from the listview 
    Private Sub RemoveSelectedItems()

        ' The stop flag is reset so that the removal loop can be ended with _stopRequested.
        _stopRequested = False

        Dim item As ListViewItem
        Dim answer As MsgBoxResult

        If FileList.Items.Count = 0 Then
            MsgBox(StringTable.GetString395(), MsgBoxStyle.Information, StringTable.GetString396())
        Else
            If FileList.SelectedItems.Count = 0 Then
                MsgBox(StringTable.GetString397(), MsgBoxStyle.Information, StringTable.GetString396())
            Else

                answer = MsgBox(StringTable.GetString398(), MsgBoxStyle.YesNo, StringTable.GetString399())

                If answer = MsgBoxResult.Yes Then
                    ' Selected rows are removed only after a Yes answer, and the count label is
                    ' refreshed afterwards.
                    For Each item In FileList.SelectedItems


                        FileList.Items.Remove(item)

                        If _stopRequested = True Then
                            Exit For
                        End If
                    Next

                    FileCountLabel.Text = FileList.Items.Count
                End If

            End If

        End If

    End Sub

    ''
    ' a method to remove all the items in the listview 
    Private Sub ClearAllItems()

        Dim answer As MsgBoxResult

        ' The list is cleared only after a Yes answer. The label is refreshed in every case,
        ' including when the list is already empty.
        If FileList.Items.Count >= 1 Then
            answer = MsgBox(StringTable.GetString400(), MsgBoxStyle.YesNo, StringTable.GetString399())

            If answer = MsgBoxResult.Yes Then
                FileList.Items.Clear()
            End If

        Else
            MsgBox(StringTable.GetString401(), MsgBoxStyle.OkOnly, Nothing)
        End If

        FileCountLabel.Text = FileList.Items.Count


    End Sub

    Private Sub HandleConvertFilesClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertFilesButton.Click
        ShowConvertPanel()
    End Sub

    Private Sub ShowConvertPanel()
        ' Any error while showing or focusing the panel is ignored.
        On Error Resume Next

        ConvertPanel.BringToFront()
        ConvertPanel.Visible = True

        ProcessButton.Focus()

    End Sub

    ''
    ' processes the items in the listview one after another
    Private Sub RunAllItems()

        _currentPath = StringTable.GetString34()
        _currentExtension = StringTable.GetString34()
        _stopRequested = False

        Dim lvi As ListViewItem

        ' The font names are read once before the loop, so every row uses the same values.
        _sourceFontName = FontNameCombo.Text
        _defaultItem = _sourceFontName
        _targetFontName = TargetFontCombo.Text

        ' The toolbars stay disabled while DoEvents pumps messages, so the user cannot change
        ' FileList while it is being enumerated. They are enabled again after the loop.
        MainToolStrip.Enabled = False
        OptionsLayout.Enabled = False

        FileButtonLayout.Enabled = False

        For Each lvi In FileList.Items

            ' The highlight colours apply to the whole row because the sub-items use the item's
            ' style.
            lvi.UseItemStyleForSubItems = True
            lvi.EnsureVisible()
            lvi.BackColor = Color.RoyalBlue
            lvi.ForeColor = Color.AliceBlue
            ' The path comes from sub-item 1, which AddListRow writes first.
            _currentPath = lvi.SubItems(1).Text

            ' Uses the same three-character key as ProcessSelectedFiles. _fileExtension keeps the
            ' full lowercased extension.
            _currentExtension = Mid(Path.GetExtension(_currentPath), 1, 3).ToLower

            _currentItem = lvi
            _fileExtension = Path.GetExtension(_currentPath).ToLower
            _isRunning = False
            lvi.SubItems(3).Text = StringTable.GetString402()
            ActivityLabel.Text = StringTable.GetString403() & lvi.Text & StringTable.GetString404() & lvi.Index + 1 & StringTable.GetString405() & FileList.Items.Count


            _startTime = Now
            System.Windows.Forms.Application.DoEvents()

            ' RunWorkerAsync throws if the worker is still busy, so the loop waits for IsBusy to
            ' be False before it moves to the next row.
            ConvertWorker.RunWorkerAsync()

            While ConvertWorker.IsBusy = True
                System.Windows.Forms.Application.DoEvents()
            End While

            If _fileFailed = False Then
                _endTime = Now
                _elapsed = _endTime.Subtract(_startTime)
                ' Only the Minutes and Seconds parts of the TimeSpan are used. A run of 1:02:05
                ' shows 2 and 5, and the hour is dropped.
                _elapsedText = _elapsed.Minutes.ToString & StringTable.GetString406() & _elapsed.Seconds.ToString & StringTable.GetString407()
                lvi.SubItems(3).Text = StringTable.GetString408() & _elapsedText
                lvi.ForeColor = Color.RoyalBlue
            Else
                lvi.ForeColor = Color.DarkRed
                _fileFailed = False
            End If

            ' Column 2 is filled with a table value only when it still holds the default and
            ' column 3 does not equal a given table string. And evaluates both sides.
            If lvi.SubItems(3).Text <> StringTable.GetString409() And lvi.SubItems(2).Text = StringTable.GetString34() Then lvi.SubItems(2).Text = StringTable.GetString410()

            lvi.BackColor = Color.Transparent

            ' The flag is checked after the current row's worker has finished, so a stop request
            ' never interrupts a row.
            If _stopRequested = True Then
                Exit For
            End If

            System.Windows.Forms.Application.DoEvents()

        Next

        MainToolStrip.Enabled = True
        OptionsLayout.Enabled = True

        FileButtonLayout.Enabled = True

        ' CloseWord runs once after the loop, including when the loop ended early.
        CloseWord()

    End Sub

    Private Sub RunIfTargetExtension()
        ' Only the two extension keys that got image 0 in ProcessSelectedFiles reach ConvertFile.
        ' Any other row is skipped without a call.
        If _currentExtension = StringTable.GetString378() Or _currentExtension = StringTable.GetString379() Then
            ConvertFile()
        End If
    End Sub

    Public Sub UnifyListedFonts(ByVal item As Object)

        ' An empty FontList returns at once, before the first entry is read below.
        If FontList.Items.Count = 0 Then Exit Sub

        Dim firstFont As Object = FontList.Items(0)

        ' The same member is invoked on the late-bound object and on its child both before and
        ' after the loop, which brackets all the per-font calls.
        CallByName(CallByName(item, StringTable.GetString411(), CallType.Get), StringTable.GetString412(), CallType.Method)
        CallByName(CallByName(CallByName(item, StringTable.GetString411(), CallType.Get), StringTable.GetString413(), CallType.Get), StringTable.GetString412(), CallType.Method)

        ' Every listed name is paired with the first entry, so on the first pass the first entry
        ' is paired with itself.
        For Each fontName As String In FontList.Items
            ' The object is fetched again on each pass, and every setting below is reapplied
            ' before each invoke.
            Dim finder As Object = CallByName(item, StringTable.GetString411(), CallType.Get)
            CallByName(CallByName(finder, StringTable.GetString414(), CallType.Get), StringTable.GetString415(), CallType.Let, fontName)
            CallByName(CallByName(CallByName(finder, StringTable.GetString413(), CallType.Get), StringTable.GetString414(), CallType.Get), StringTable.GetString415(), CallType.Let, firstFont)
            CallByName(finder, StringTable.GetString416(), CallType.Let, StringTable.GetString34())
            CallByName(CallByName(finder, StringTable.GetString413(), CallType.Get), StringTable.GetString416(), CallType.Let, StringTable.GetString34())
            CallByName(finder, StringTable.GetString417(), CallType.Let, True)
            CallByName(finder, StringTable.GetString418(), CallType.Let, 1)
            CallByName(finder, StringTable.GetString419(), CallType.Let, True)
            CallByName(finder, StringTable.GetString420(), CallType.Let, False)
            CallByName(finder, StringTable.GetString421(), CallType.Let, False)
            ' InvokeMember is given a list of argument names, so the single argument 2 is bound by
            ' name to the table entry rather than by position.
            finder.GetType().InvokeMember(StringTable.GetString422(), BindingFlags.InvokeMethod, Nothing, finder, New Object() {2}, Nothing, Nothing, New String() {StringTable.GetString423()})
            finder = Nothing
        Next

        CallByName(CallByName(item, StringTable.GetString411(), CallType.Get), StringTable.GetString412(), CallType.Method)
        CallByName(CallByName(CallByName(item, StringTable.GetString411(), CallType.Get), StringTable.GetString413(), CallType.Get), StringTable.GetString412(), CallType.Method)
    End Sub

End Class
