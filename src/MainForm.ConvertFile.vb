' Converts one file through a late-bound automation application held in _wordApplication, which is
' created and configured on first use and then reused for later files. The file at _currentPath is
' opened, and its word count goes into the list row _currentItem. A renamed copy is saved, and
' _currentPath is overwritten with the copy's path. The document then passes through
' UnifyListedFonts and ConvertText in one of three ways, chosen by its part count and
' MaintainFormattingCheckBox, with _statusPrefix set before each pass. Two further passes follow
' after a document property is switched to 1 and then to 4. Callers must set _currentPath and
' _currentItem first and read _fileFailed afterwards.
Imports System.IO
Imports Microsoft.VisualBasic.CompilerServices
Imports Resources
Partial Public Class MainForm
	Inherits Form

	''' <summary>
	''' counter and partNumber are locals that start at zero on every call, so numbered names and
	''' part indexes restart for each file.
	''' </summary>
	Private Sub ConvertFile()
		Dim counter As Integer, partNumber As Integer
		Dim cellIndex As Object
		' The stop flag is cleared per file, so a stop requested during an earlier file does not
		' carry over.
		_stopRequested = False
		Dim folder As String, fileName As String, extension As String, baseName As String
		Dim document As Object, selection As Object, content As Object
		' The application is created only when the field is Nothing, so the nine settings below
		' are applied once and then kept for every later file.
		If _wordApplication Is Nothing Then
			' The two arguments are the class name and the server name taken by CreateObject.
			_wordApplication = CreateObject(StringTable.GetString426(), StringTable.GetString34())
			CallByName(_wordApplication, StringTable.GetString427(), CallType.Let, False)
			Dim settings As Object = CallByName(_wordApplication, StringTable.GetString428(), CallType.Get)
			CallByName(settings, StringTable.GetString429(), CallType.Let, False)
			CallByName(settings, StringTable.GetString430(), CallType.Let, False)
			CallByName(settings, StringTable.GetString431(), CallType.Let, False)
			CallByName(settings, StringTable.GetString432(), CallType.Let, False)
			CallByName(settings, StringTable.GetString433(), CallType.Let, False)
			CallByName(settings, StringTable.GetString434(), CallType.Let, False)
			CallByName(settings, StringTable.GetString435(), CallType.Let, False)
			CallByName(settings, StringTable.GetString436(), CallType.Let, False)
			CallByName(settings, StringTable.GetString437(), CallType.Let, False)
			settings = Nothing
		End If
		' The open call passes the path and False as two named arguments; the save-as call reuses
		' the same two names.
		Dim documents As Object = CallByName(_wordApplication, StringTable.GetString438(), CallType.Get)
		' Only opening is outside the handler, so a failed open goes to the caller; once the file
		' is open, a failure is shown in its row and the Finally below closes the document.
		NewLateBinding.LateCall(documents, Nothing, StringTable.GetString439(), New Object() {_currentPath, False}, New String() {StringTable.GetString440(), StringTable.GetString441()}, Nothing, Nothing, True)
		Try

		Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), StringTable.GetString442())
		' The property set to False at creation is read back after each open and reset if it has
		' become True.
		If CallByName(_wordApplication, StringTable.GetString427(), CallType.Get) = True Then
			CallByName(_wordApplication, StringTable.GetString427(), CallType.Let, False)
		End If
		document = CallByName(_wordApplication, StringTable.GetString443(), CallType.Get)
		selection = CallByName(_wordApplication, StringTable.GetString444(), CallType.Get)
		content = CallByName(document, StringTable.GetString445(), CallType.Get)
		' The word count is read with the arguments 0 and True and converted with CLng before it
		' is shown in column 2.
		_wordCount = CLng(CallByName(document, StringTable.GetString446(), CallType.Get, 0, True))
		CallByName(document, StringTable.GetString447(), CallType.Let, False)

		' List columns used here: 2 holds the word count, 3 the status text, 4 the path of
		' the copy.

			Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(2), CStr(_wordCount))
			' Unchecked means the copy is written beside the source; only the target-folder branch
			' below checks for an existing file and numbers the name.
			If TargetFolderCheckBox.Checked = False Then
				folder = Path.GetDirectoryName(_currentPath) & StringTable.GetString287()
				fileName = Path.GetFileName(_currentPath)
				extension = Path.GetExtension(_currentPath)
				' The name is cut to its length minus the extension's length, so "report.doc" with
				' _nameSuffix "_x" gives "report_x.doc". A name with no extension is kept whole.
				baseName = Mid(fileName, 1, Len(fileName) - Len(extension)) & _nameSuffix
				_currentPath = folder & baseName & extension
			Else

				folder = _targetFolder & StringTable.GetString287()
				fileName = Path.GetFileName(_currentPath)
				extension = Path.GetExtension(_currentPath)
				baseName = Mid(fileName, 1, Len(fileName) - Len(extension)) & _nameSuffix
				_currentPath = folder & baseName & extension
				' Each loop adds the string from GetString342 and the counter to the name. If
				' "report_x.doc" and "report_x" plus that string and "1" both exist, the loop
				' stops with counter at 2.
				While File.Exists(_currentPath) = True
					counter += 1
					baseName = Mid(fileName, 1, Len(fileName) - Len(extension)) & _nameSuffix & StringTable.GetString342() & CStr(counter)
					_currentPath = folder & baseName & extension
				End While
			End If

			' Column 4 gets the copy's path before the save, so a failing save still leaves the
			' intended path visible in the row.
			Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(4), _currentPath)
			NewLateBinding.LateCall(document, Nothing, StringTable.GetString448(), New Object() {_currentPath, False}, New String() {StringTable.GetString440(), StringTable.GetString441()}, Nothing, Nothing, True)

			Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), StringTable.GetString449())
			If AddDocumentFontsCheck.Checked = True Then AddDocumentFonts(document)
			Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), StringTable.GetString450())

			' With no parts (count 0), the whole selection gets a single pass in the Else branch
			' at the end.
			If CallByName(CallByName(document, StringTable.GetString451(), CallType.Get), StringTable.GetString384(), CallType.Get) >= 1 Then
				If MaintainFormattingCheckBox.Checked = False Then
					' Two selection calls take the constants 6 and 7, and the selection font
					' becomes _sourceFontName before its range is handed to the collection call
					' with the arguments 2, 1, 1 and 0.
					NewLateBinding.LateCall(selection, Nothing, StringTable.GetString452(), New Object() {6}, New String() {StringTable.GetString453()}, Nothing, Nothing, True)
					NewLateBinding.LateCall(selection, Nothing, StringTable.GetString454(), New Object() {7}, New String() {StringTable.GetString455()}, Nothing, Nothing, True)
					CallByName(CallByName(selection, StringTable.GetString414(), CallType.Get), StringTable.GetString415(), CallType.Let, _sourceFontName)
					content = CallByName(selection, StringTable.GetString445(), CallType.Get)
					NewLateBinding.LateCall(CallByName(document, StringTable.GetString456(), CallType.Get), Nothing, StringTable.GetString382(), New Object() {content, 2, 1, 1, 0}, New String() {StringTable.GetString445(), StringTable.GetString457(), StringTable.GetString458(), StringTable.GetString459(), StringTable.GetString460()}, Nothing, Nothing, True)
					Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), StringTable.GetString461())

					' Each part whose flag property is True has its inner object's value copied
					' into the selection, followed by a call with 12. These copied values are what
					' the second loop reads back.
					For Each part As Object In CallByName(document, StringTable.GetString451(), CallType.Get)
						If CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString463(), CallType.Get) = True Then
							CallByName(selection, StringTable.GetString416(), CallType.Let, CallByName(CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString464(), CallType.Get), StringTable.GetString416(), CallType.Get))
							NewLateBinding.LateCall(selection, Nothing, StringTable.GetString465(), New Object() {12}, New String() {StringTable.GetString453()}, Nothing, Nothing, True)
						End If
					Next

					Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), StringTable.GetString466())
					Application.DoEvents()
					UnifyListedFonts(selection)
					ConvertText(selection)
					' tableCount is the collection's count, so the index used below names its last
					' item.
					Dim tableCount As Integer = CInt(CallByName(CallByName(document, StringTable.GetString456(), CallType.Get), StringTable.GetString384(), CallType.Get))

					' This loop walks the parts in the same order and with the same test as the
					' first loop. The nth matching part therefore reads back row n, column 1 of
					' the last item. A change to either loop's filter would shift every row.
					For Each part As Object In CallByName(document, StringTable.GetString451(), CallType.Get)
						If CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString463(), CallType.Get) = True Then
							partNumber += 1
							' Four properties are then set to 0, and the font becomes
							' _targetFontName.
							CallByName(CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString464(), CallType.Get), StringTable.GetString416(), CallType.Let, CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString456(), CallType.Get, tableCount), StringTable.GetString467(), CallType.Get, partNumber, 1), StringTable.GetString445(), CallType.Get), StringTable.GetString416(), CallType.Get))
							CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString468(), CallType.Let, 0)
							CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString469(), CallType.Let, 0)
							CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString470(), CallType.Let, 0)
							CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString471(), CallType.Let, 0)
							CallByName(CallByName(CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString464(), CallType.Get), StringTable.GetString414(), CallType.Get), StringTable.GetString415(), CallType.Let, _targetFontName)
						End If
					Next

					' The method is called only after every row has been copied back, because the
					' loop above still reads from this item.
					CallByName(CallByName(document, StringTable.GetString456(), CallType.Get, tableCount), StringTable.GetString472(), CallType.Method)
				Else

					' Parts whose property equals 6 are handled per sub-item, and each matching
					' part or sub-item gets its own pass.
					For Each part As Object In CallByName(document, StringTable.GetString451(), CallType.Get)
						If CallByName(part, StringTable.GetString455(), CallType.Get) <> 6 Then
							If CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString463(), CallType.Get) = True Then
								CallByName(CallByName(CallByName(part, StringTable.GetString462(), CallType.Get), StringTable.GetString464(), CallType.Get), StringTable.GetString473(), CallType.Method)
								CallByName(selection, StringTable.GetString474(), CallType.Method)
								CallByName(selection, StringTable.GetString475(), CallType.Method)
								' The prefix is rebuilt from the part's own property before each
								' pass, so status text names the part being converted.
								_statusPrefix = StringTable.GetString476() & CallByName(part, StringTable.GetString415(), CallType.Get)
								UnifyListedFonts(selection)
								ConvertText(selection)
							End If
						Else
							' cellIndex is an Object, so the loop bound and the indexer calls
							' below are resolved late.
							For cellIndex = 1 To CallByName(CallByName(part, StringTable.GetString477(), CallType.Get), StringTable.GetString384(), CallType.Get)
								If CallByName(CallByName(CallByName(part, StringTable.GetString477(), CallType.Get, cellIndex), StringTable.GetString462(), CallType.Get), StringTable.GetString463(), CallType.Get) = True Then
									CallByName(CallByName(CallByName(CallByName(part, StringTable.GetString477(), CallType.Get, cellIndex), StringTable.GetString462(), CallType.Get), StringTable.GetString464(), CallType.Get), StringTable.GetString473(), CallType.Method)
									CallByName(selection, StringTable.GetString474(), CallType.Method)
									CallByName(selection, StringTable.GetString475(), CallType.Method)
									_statusPrefix = StringTable.GetString476() & CallByName(CallByName(part, StringTable.GetString477(), CallType.Get, cellIndex), StringTable.GetString415(), CallType.Get)
									UnifyListedFonts(selection)
									ConvertText(selection)
								End If
							Next
						End If
					Next

					' After the part loop, a last pass runs on the selection with the fixed prefix
					' GetString482.
					CallByName(selection, StringTable.GetString478(), CallType.Method)
					CallByName(selection, StringTable.GetString479(), CallType.Method)
					CallByName(_wordApplication, StringTable.GetString480(), CallType.Let, False)
					NewLateBinding.LateCall(selection, Nothing, StringTable.GetString481(), New Object() {6}, New String() {StringTable.GetString453()}, Nothing, Nothing, True)
					_statusPrefix = StringTable.GetString482()
					UnifyListedFonts(selection)
					ConvertText(selection)
				End If
			Else
				UnifyListedFonts(selection)
				_statusPrefix = StringTable.GetString482()
				ConvertText(selection)
			End If

			' Values 1 and 2 of this property are both replaced by 3; other values are left as
			' they are.
			If CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString455(), CallType.Get) = 1 Or CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString455(), CallType.Get) = 2 Then
				CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString455(), CallType.Let, 3)
			End If
			' Property 486 is set to 1 and then to 4. For each setting, a pass runs only if the
			' selection's count with argument 3 exceeds 1. A count of 1 skips the pass.
			CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString486(), CallType.Let, 1)
			CallByName(selection, StringTable.GetString475(), CallType.Method)
			Dim firstCount As Object = CallByName(CallByName(selection, StringTable.GetString445(), CallType.Get), StringTable.GetString446(), CallType.Get, 3)
			If firstCount > 1 Then
				UnifyListedFonts(selection)
				_statusPrefix = StringTable.GetString487()
				ConvertText(selection)
			End If
			CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString486(), CallType.Let, 4)
			CallByName(selection, StringTable.GetString475(), CallType.Method)
			Dim secondCount As Object = CallByName(CallByName(selection, StringTable.GetString445(), CallType.Get), StringTable.GetString446(), CallType.Get, 3)
			If secondCount > 1 Then
				UnifyListedFonts(selection)
				_statusPrefix = StringTable.GetString488()
				ConvertText(selection)
			End If
			' Setting property 486 back to 0 undoes the two switches above before the save state
			' is touched.
			CallByName(CallByName(CallByName(CallByName(document, StringTable.GetString483(), CallType.Get), StringTable.GetString484(), CallType.Get), StringTable.GetString485(), CallType.Get), StringTable.GetString486(), CallType.Let, 0)
			_statusPrefix = StringTable.GetString489()
			' This is reached only when no step threw, so the property is set to True only on
			' success.
			CallByName(_wordApplication, StringTable.GetString490(), CallType.Let, True)

		Catch ex As Exception
			' The error is not rethrown. The row shows the message, and _fileFailed tells the
			' caller that the file failed.
			Call SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), ex.Message)
			_fileFailed = True
		Finally
			' Runs on success and on failure: the document is closed and released here, while
			' _wordApplication stays open for the next file.
			CallByName(document, StringTable.GetString491(), CallType.Let, True)
			CallByName(document, StringTable.GetString492(), CallType.Let, True)
			selection = Nothing
			' The selection is released before the two document methods run, and the document
			' reference is cleared last.
			CallByName(document, StringTable.GetString493(), CallType.Method)
			CallByName(document, StringTable.GetString494(), CallType.Method)
			document = Nothing
		End Try
	End Sub

End Class
