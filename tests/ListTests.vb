Imports System.IO
Imports System.Reflection

''' <summary>
''' The list jobs, driven through the main window's own controls: add files, add a folder, remove,
''' clear, fonts, open a converted file, sort and column widths.
''' </summary>
Public Class ListTests
    ''' <summary>
    ''' Makes a fresh temp folder named "cm" plus a hyphen-free GUID. Each name becomes an empty
    ''' file, and a name such as "sub/b.doc" also creates its subfolder.
    ''' </summary>
    Friend Shared Function NewFolder(ParamArray names() As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "cm" & Guid.NewGuid().ToString("N"))
        For Each name As String In names
            Dim file As String = Path.Combine(folder, name)
            Directory.CreateDirectory(Path.GetDirectoryName(file))
            System.IO.File.WriteAllText(file, "")
        Next
        ' With no names the loop creates nothing, so the folder is made here. If the loop already
        ' made it, this call does nothing.
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' Every test shares one main window, so this resets it: an empty list, with the convert and
    ''' folder-options panels hidden.
    ''' </summary>
    Friend Shared Function EmptyWindow() As MainForm
        Dim form As MainForm = Ui.Window()
        form.FileList.Items.Clear()
        form.ConvertPanel.Visible = False
        form.FolderOptionsPanel.Visible = False
        Return form
    End Function

    ''' <summary>
    ''' The text of each row, in the order the list shows them.
    ''' </summary>
    Friend Shared Function Names(ByVal form As MainForm) As String()
        Return form.FileList.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' Joins each name to the folder and answers the next open-file dialog with those paths.
    ''' Disposing DialogAnswers asserts its reply was used, so the button must have opened the
    ''' dialog.
    ''' </summary>
    Friend Shared Sub AddFiles(ByVal form As MainForm, ByVal folder As String, ParamArray files() As String)
        Using New DialogAnswers(DialogAnswers.Files(form.OpenFileDialog1, files.Select(Function(f) Path.Combine(folder, f)).ToArray()))
            form.SelectFilesButton.PerformClick()
        End Using
    End Sub

    ''' <summary>
    ''' Calls a non-public instance method such as OnColumnClick by name. This lets a test raise
    ''' list events that have no public trigger.
    ''' </summary>
    Friend Shared Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    <Fact>
    Public Sub AddFilesListsEachFileButWordLockFilesAndShowsTheCount()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   Dim folder As String = NewFolder("a.docx", "b.doc", "~$a.docx", "c.txt")
                   ' The Word lock file "~$a.docx" exists and is chosen, yet the list below leaves
                   ' it out. The .txt file is kept.
                   AddFiles(form, folder, "a.docx", "~$a.docx", "b.doc", "c.txt")
                   Assert.Equal({"a.docx", "b.doc", "c.txt"}, Names(form))
                   ' The second column holds the full path.
                   Assert.Equal(Path.Combine(folder, "a.docx"), form.FileList.Items(0).SubItems(1).Text)
                   ' Word files take the Word icon, other files the plain one.
                   Assert.Equal({0, 0, 3}, form.FileList.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))
                   Assert.Equal("3", form.FileCountLabel.Text)
                   Assert.False(form.ConvertPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnlicensedListStopsAtFiveRowsWithAMessage()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   Dim folder As String = NewFolder()
                   ' Four rows first, so that choosing two more reaches the five-row limit.
                   AddFiles(form, folder, "1.docx", "2.docx", "3.docx", "4.docx")
                   Using answers As New DialogAnswers(DialogAnswers.Files(form.OpenFileDialog1, Path.Combine(folder, "5.docx"), Path.Combine(folder, "6.docx")), DialogAnswers.Reply(DialogResult.OK))
                       form.SelectFilesButton.PerformClick()
                       ' One message box appears, and only one of the two new files is added.
                       Assert.Equal({StringTable.GetString374()}, answers.Messages)
                   End Using
                   Assert.Equal(5, form.FileList.Items.Count)
                   Using answers As New DialogAnswers(DialogAnswers.Files(form.OpenFileDialog1, Path.Combine(folder, "7.docx")), DialogAnswers.Reply(DialogResult.OK))
                       ' The toolbar button, once the list is full, shows a different message and
                       ' adds nothing.
                       form.AddFilesToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString373()}, answers.Messages)
                   End Using
                   Assert.Equal(5, form.FileList.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertPanelOpensAfterAddingFilesWhenThatOptionIsTicked()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' The option is set only around the add and cleared again before the assertion,
                   ' so later tests that add files do not open the panel.
                   form.OpenConvertPanelCheck.Checked = True
                   AddFiles(form, NewFolder("a.docx"), "a.docx")
                   form.OpenConvertPanelCheck.Checked = False
                   Assert.True(form.ConvertPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFolderShowsItsOptionsThenScansWithOrWithoutSubfolders()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' This folder holds a Word file, a text file, a lock file and a Word file one
                   ' level down.
                   Dim folder As String = NewFolder("a.docx", "notes.txt", "~$a.docx", "sub/b.doc")
                   Using New DialogAnswers(DialogAnswers.Folder(form.FolderBrowserDialog1, folder))
                       form.AddFolderToolButton.PerformClick()
                   End Using
                   Assert.True(form.FolderOptionsPanel.Visible)
                   Assert.Equal(folder, form.SelectedFolderLabel.Text)
                   form.ThisFolderOnlyRadio.Checked = True
                   ' Scanning this folder alone keeps only a.docx: the text file and lock file are
                   ' skipped, unlike the file dialog, which lists .txt.
                   form.AddFolderFilesButton.PerformClick()
                   Assert.False(form.FolderOptionsPanel.Visible)
                   Assert.Equal({"a.docx"}, Names(form))
                   ' Adding hid the panel, so it is shown again by hand for the second scan.
                   form.FolderOptionsPanel.Visible = True
                   form.SubfoldersRadio.Checked = True
                   form.AddFolderFilesButton.PerformClick()
                   ' After the subfolder scan, b.doc is listed and a.docx still appears once.
                   Assert.Equal({"a.docx", "b.doc"}, Names(form))
                   Assert.Equal("2", form.FileCountLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderPatternChoiceLimitsTheScan()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' The scan takes its folder from this label, so setting it directly skips the
                   ' folder dialog.
                   form.SelectedFolderLabel.Text = NewFolder("a.docx", "b.doc")
                   form.FolderOptionsPanel.Visible = True
                   form.PatternCheck.Checked = True
                   ' Picks one pattern from the combo. With it, the scan lists a.docx and not
                   ' b.doc.
                   form.PatternCombo.SelectedItem = StringTable.GetString736()
                   form.AddFolderFilesButton.PerformClick()
                   ' Restores the default choice for the tests that share the window. Ticking it
                   ' clears the pattern choice.
                   form.AllWordFilesCheck.Checked = True
                   Assert.Equal({"a.docx"}, Names(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelledFolderDialogShowsAMessageAndChangeFolderAsksAgain()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' The first reply cancels the folder dialog. The second answers the message box
                   ' that follows.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.Cancel), DialogAnswers.Reply(DialogResult.OK))
                       form.AddFolderToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString390()}, answers.Messages)
                   End Using
                   Assert.False(form.FolderOptionsPanel.Visible)
                   Dim first As String = NewFolder(), second As String = NewFolder()
                   ' The first reply answers the Add Folder dialog and the second the dialog
                   ' opened by Choose Other Folder. The label therefore ends with the second
                   ' folder.
                   Using New DialogAnswers(DialogAnswers.Folder(form.FolderBrowserDialog1, first), DialogAnswers.Folder(form.FolderBrowserDialog1, second))
                       form.AddFolderToolButton.PerformClick()
                       form.ChooseOtherFolderButton.PerformClick()
                   End Using
                   Assert.Equal(second, form.SelectedFolderLabel.Text)
                   Assert.True(form.FolderOptionsPanel.Visible)
                   form.CancelFolderButton.PerformClick()
                   Assert.False(form.FolderOptionsPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveSelectedAsksFirstAndExplainsAnEmptyListOrNoSelection()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' On an empty list, removing shows one explanatory message.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       form.RemoveToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString395()}, answers.Messages)
                   End Using
                   AddFiles(form, NewFolder("a.docx", "b.docx"), "a.docx", "b.docx")
                   ' With rows but none selected, a different message is shown.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       form.RemoveToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString397()}, answers.Messages)
                   End Using
                   form.FileList.Items(0).Selected = True
                   ' Answering No to the confirmation keeps both rows.
                   Using New DialogAnswers(DialogAnswers.Reply(DialogResult.No))
                       form.RemoveSelectedButton.PerformClick()
                   End Using
                   Assert.Equal(2, form.FileList.Items.Count)
                   ' The only message box is the confirmation. Yes removes the selected first row.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.Yes))
                       form.RemoveToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString398()}, answers.Messages)
                   End Using
                   Assert.Equal({"b.docx"}, Names(form))
                   Assert.Equal("1", form.FileCountLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearListAsksFirstAndExplainsAnEmptyList()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   ' Both clear buttons explain an empty list, each with its own message.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK), DialogAnswers.Reply(DialogResult.OK))
                       form.ClearListButton.PerformClick()
                       form.ClearListToolButton.PerformClick()
                       Assert.Equal({StringTable.GetString401(), StringTable.GetString369()}, answers.Messages)
                   End Using
                   AddFiles(form, NewFolder("a.docx"), "a.docx")
                   ' No keeps the row for each button in turn. Yes then empties the list through
                   ' each button separately.
                   Using New DialogAnswers(DialogAnswers.Reply(DialogResult.No), DialogAnswers.Reply(DialogResult.No))
                       form.ClearListButton.PerformClick()
                       form.ClearListToolButton.PerformClick()
                   End Using
                   Assert.Equal(1, form.FileList.Items.Count)
                   Using New DialogAnswers(DialogAnswers.Reply(DialogResult.Yes))
                       form.ClearListButton.PerformClick()
                   End Using
                   Assert.Equal(0, form.FileList.Items.Count)
                   AddFiles(form, NewFolder("a.docx"), "a.docx")
                   Using New DialogAnswers(DialogAnswers.Reply(DialogResult.Yes))
                       form.ClearListToolButton.PerformClick()
                   End Using
                   Assert.Equal(0, form.FileList.Items.Count)
                   Assert.Equal("0", form.FileCountLabel.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddFontPutsTheSourceFontInTheListOnce()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   form.FontList.Items.Clear()
                   form.FontNameCombo.Text = StringTable.GetString722()
                   ' The first add shows no modal window: none is answered here, and one left open
                   ' would be recorded by Ui's watchdog and fail the test.
                   form.AddFontButton.PerformClick()
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       ' Adding the same font again shows a message instead of a second entry.
                       form.AddFontButton.PerformClick()
                       Assert.Equal({StringTable.GetString555()}, answers.Messages)
                   End Using
                   Assert.Equal({StringTable.GetString722()}, form.FontList.Items.Cast(Of String)())
                   ' Adding also sets the target font box.
                   Assert.Equal(StringTable.GetString729(), form.TargetFontCombo.Text)
                   form.FontList.Items.Clear()
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOnARowNotYetConvertedSaysSo()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   AddFiles(form, NewFolder("a.docx"), "a.docx")
                   form.FileList.Items(0).Selected = True
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       ' A left double click at (5, 5) on the selected row, before any conversion,
                       ' shows one message.
                       Raise(form.FileList, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                       Assert.Equal({StringTable.GetString549()}, answers.Messages)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ColumnHeaderClickSortsNumbersAsNumbersThenDescending()
        Ui.Run(Sub()
                   Dim form As MainForm = EmptyWindow()
                   AddFiles(form, NewFolder("a.docx", "b.docx", "c.docx"), "a.docx", "b.docx", "c.docx")
                   ' The third column holds 10, 9 and 100. Compared as numbers, ascending gives 9,
                   ' 10, 100, which is rows b, a, c. Compared as text, "10" < "100" < "9" would
                   ' give a, c, b.
                   form.FileList.Items(0).SubItems(2).Text = "10"
                   form.FileList.Items(1).SubItems(2).Text = "9"
                   form.FileList.Items(2).SubItems(2).Text = "100"
                   Raise(form.FileList, "OnColumnClick", New ColumnClickEventArgs(2))
                   Assert.Equal({"b.docx", "a.docx", "c.docx"}, Names(form))
                   ' Clicking the same column again reverses the order to c, a, b.
                   Raise(form.FileList, "OnColumnClick", New ColumnClickEventArgs(2))
                   Assert.Equal({"c.docx", "a.docx", "b.docx"}, Names(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ColumnWidthsFollowTheWindowWidth()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   form.WindowState = FormWindowState.Normal
                   ' The window must be in the normal state for the width to take. A width of 1000
                   ' gives columns 0, 2 and 3 widths of 310, 210 and 150.
                   form.Width = 1000
                   Assert.Equal({310, 210, 150}, {form.FileList.Columns(0).Width, form.FileList.Columns(2).Width, form.FileList.Columns(3).Width})
                   ' The maximized state is restored for the tests that follow.
                   form.WindowState = FormWindowState.Maximized
               End Sub)
    End Sub
End Class
