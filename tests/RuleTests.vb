Imports System.IO

''' <summary>
''' The rules the list jobs rest on: the sort comparer's branches, the exclusive file-type choices
''' and the folder patterns.
''' </summary>
Public Class RuleTests
    ''' <summary>
    ''' A row whose column 1 holds the given text, which is the column the comparers below sort on.
    ''' </summary>
    Private Shared Function Row(ByVal text As String) As ListViewItem
        Return New ListViewItem({"name", text})
    End Function

    <Fact>
    Public Sub ComparerOrdersNumbersDatesAndTextAndReversesWhenDescending()
        Dim up As New ListViewItemComparer(1, SortOrder.Ascending)
        Dim down As New ListViewItemComparer(1, SortOrder.Descending)
        ' 9 sorts before 10 as a number, where text order would put "10" first.
        Assert.True(up.Compare(Row("9"), Row("10")) < 0)
        Assert.True(down.Compare(Row("9"), Row("10")) > 0)
        ' "1,500" is read as a grouped number larger than 900, not compared as text.
        Assert.True(up.Compare(Row("900"), Row("1,500")) < 0)
        Assert.True(up.Compare(Row("2026-01-02"), Row("2025-12-31")) > 0)
        Assert.True(down.Compare(Row("2026-01-02"), Row("2025-12-31")) < 0)
        Assert.True(up.Compare(Row("apple"), Row("banana")) < 0)
        Assert.True(down.Compare(Row("apple"), Row("banana")) > 0)
        ' A number sorts before text.
        Assert.True(up.Compare(Row("10"), Row("apple")) < 0)
        ' 7 and 7.0 are equal numbers, so even the descending comparer returns 0.
        Assert.Equal(0, down.Compare(Row("7"), Row("7.0")))
        ' On column 3, the row that lacks that column sorts before one that has it.
        Assert.True(New ListViewItemComparer(3, SortOrder.Ascending).Compare(Row("x"), New ListViewItem({"a", "b", "c", "d"})) < 0)
    End Sub

    <Fact>
    Public Sub FileTypeChoicesExcludeEachOtherAndOnlyThePatternChoiceEnablesTheCombo()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   form.PatternCheck.Checked = True
                   Assert.True(form.PatternCombo.Enabled)
                   ' Ticking the pattern choice leaves the other two unticked and enables the
                   ' combo.
                   Assert.False(form.WordDocumentsCheck.Checked OrElse form.AllWordFilesCheck.Checked)
                   form.WordDocumentsCheck.Checked = True
                   Assert.False(form.PatternCheck.Checked OrElse form.AllWordFilesCheck.Checked OrElse form.PatternCombo.Enabled)
                   form.AllWordFilesCheck.Checked = True
                   Assert.False(form.PatternCheck.Checked OrElse form.WordDocumentsCheck.Checked)
                   ' Unticking the last choice does not tick either of the others.
                   form.AllWordFilesCheck.Checked = False
                   Assert.False(form.PatternCheck.Checked OrElse form.WordDocumentsCheck.Checked)
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderPatternsAreSplitAndEachFileFoundOnce()
        Dim folder As String = ListTests.NewFolder("a.doc", "b.docx", "c.txt", "sub/d.doc")
        Dim count As Integer
        ' The pattern string is split on semicolons. Although both files match more than one
        ' pattern, each is returned once, and count is set through its ByRef argument.
        Dim files As String() = GetAllFiles.CustomDirectory.GetFiles(folder, "*.doc;*.docx;*.do*", count)
        ' Neither c.txt nor the d.doc in the subfolder is returned, so this call does not descend
        ' into subfolders.
        Assert.Equal({"a.doc", "b.docx"}, files.Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        Assert.Equal(2, count)
    End Sub
End Class
