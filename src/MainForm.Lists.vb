Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Adds to the font list each source-encoding font that the document uses: the source font
    ''' and the installed fonts of the source-font combo, each tested by a formatting-only search
    ''' over the document's main text. Runs on the conversion worker, so the list is reached
    ''' through AddItemToListSafe.
    ''' </summary>
    Public Sub AddDocumentFonts(ByVal document As Object)
        Dim candidates As New List(Of String) From {_sourceFontName}
        For Each fontName As Object In FontNameCombo.Items
            candidates.Add(CStr(fontName))
        Next
        For Each fontName As String In candidates
            Dim finder As Object = CallByName(CallByName(document, StringTable.GetString445(), CallType.Get), StringTable.GetString411(), CallType.Get)
            CallByName(finder, StringTable.GetString412(), CallType.Method)
            CallByName(finder, StringTable.GetString416(), CallType.Let, StringTable.GetString34())
            CallByName(CallByName(finder, StringTable.GetString414(), CallType.Get), StringTable.GetString415(), CallType.Let, fontName)
            CallByName(finder, StringTable.GetString419(), CallType.Let, True)
            If CallByName(finder, StringTable.GetString422(), CallType.Method) = True Then AddItemToListSafe(FontList, fontName)
        Next
    End Sub

    Dim _sortOrder As SortOrder

    ''' <summary>
    ''' Sorts the rows in the file list by the clicked column, ascending first and descending when
    ''' the same column is clicked again. The list keeps no sorter, so rows added later go to the
    ''' end, where AddListRow fills in their cells.
    ''' </summary>
    Private Sub SortByColumn(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles FileList.ColumnClick
        Dim order As SortOrder = SortOrder.Ascending
        If _sortColumn Is FileList.Columns(e.Column) AndAlso _sortOrder = SortOrder.Ascending Then order = SortOrder.Descending
        _sortColumn = FileList.Columns(e.Column)
        _sortOrder = order
        FileList.ListViewItemSorter = New ListViewItemComparer(e.Column, order)
        FileList.ListViewItemSorter = Nothing
    End Sub
End Class
