' Rewrites text in a late-bound document selection by running ordered find-and-replace passes that
' move text from _sourceFontName to _targetFontName, and it also handles the form's panels, links,
' close prompt and font list. ConvertText runs its passes in a fixed order: an optional
' TypingErrorMap pass, pattern fixes through ReplaceEachMatch, the UnicodeMap pass that also
' applies the target font, and further pattern fixes ending in ReplaceEachMatchWithStatus. Every
' pass reports into column 3 of _currentItem in FileList. Both ReplaceEachMatch methods use the
' shared _scriptEngine, setting its language on each call before they evaluate replacement
' expressions.
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports Microsoft.VisualBasic.CompilerServices
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub ConvertText(ByVal selection As Object)
        ' With On Error Resume Next, a failing call is skipped and execution goes on at the next
        ' statement, so one failed pass does not stop the later passes or status updates.
        On Error Resume Next
        Dim typingErrorLast, unicodeLast As Integer
        Dim sourceText, unicodeText As String
        ' The last index is Count - 1, so an empty map gives a For range of 0 To -1 and its loop
        ' body never runs.
        unicodeLast = CharacterTable.UnicodeMap.Count - 1
        typingErrorLast = CharacterTable.TypingErrorMap.Count - 1

        selection.Find.ClearFormatting()
        selection.Find.Replacement.ClearFormatting()
        Dim searchFont As Object = selection.Find.Font
        ' Format is True in every search below, so setting the search font limits matches to text
        ' in _sourceFontName until ClearFormatting runs after the UnicodeMap pass.
        searchFont.Name = _sourceFontName
        searchFont = Nothing

        Dim d As Integer
        If TypingErrorCheckBox.Checked = True Then
            SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), Resources.StringTable.GetString495())
            ' Each map entry is one Execute call that takes its Key as search text and its Value
            ' as replacement, with case matching on and whole-word matching off.
            For d = 0 To typingErrorLast
                sourceText = CharacterTable.TypingErrorMap.ElementAt(d).Key
                unicodeText = CharacterTable.TypingErrorMap.ElementAt(d).Value
                With selection.Find
                    .Text = sourceText
                    .Replacement.Text = unicodeText
                    .Forward = True
                    .Wrap = 1
                    .Format = True
                    .MatchCase = True
                    .MatchWholeWord = False
                    .Execute(Replace:=2)
                End With
            Next
        End If

        ' These fixes run while the search is still limited to the source font and before the
        ' replacement font is set. Each call passes GetString68 as prefix, and GetString34 as both
        ' middleText and lastExpression.
        ReplaceEachMatch(Resources.StringTable.GetString496(), Resources.StringTable.GetString68(), Resources.StringTable.GetString497(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString498(), Resources.StringTable.GetString68(), Resources.StringTable.GetString499(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString500(), Resources.StringTable.GetString68(), Resources.StringTable.GetString499(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString501(), Resources.StringTable.GetString68(), Resources.StringTable.GetString502(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString503(), Resources.StringTable.GetString68(), Resources.StringTable.GetString502(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString504())
        ReplaceEachMatch(Resources.StringTable.GetString505(), Resources.StringTable.GetString68(), Resources.StringTable.GetString499(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString506(), Resources.StringTable.GetString68(), Resources.StringTable.GetString499(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString507(), Resources.StringTable.GetString68(), Resources.StringTable.GetString502(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString508(), Resources.StringTable.GetString68(), Resources.StringTable.GetString502(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString509(), Resources.StringTable.GetString68(), Resources.StringTable.GetString502(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString510())
        ReplaceEachMatch(Resources.StringTable.GetString511(), Resources.StringTable.GetString68(), Resources.StringTable.GetString512(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString513())
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString514())

        ' Progress starts at 25 and rises by 0.5 for each UnicodeMap entry, so with 20 entries it
        ' ends at 35.
        Dim progress As Double = 25
        ' The replacement font is set only now, so text replaced from here on gets
        ' _targetFontName, while the earlier passes left fonts unchanged.
        Dim ReplacementFont As Object = selection.Find.Replacement.Font
        ReplacementFont.Name = _targetFontName
        ' Two replacement-font properties, named by GetString515 and GetString516, are set to 12
        ' through late binding.
        CallByName(ReplacementFont, Resources.StringTable.GetString515(), CallType.Let, 12.0F)
        CallByName(ReplacementFont, Resources.StringTable.GetString516(), CallType.Let, 12.0F)
        ReplacementFont = Nothing

        Dim j As Integer
        For j = 0 To unicodeLast
            sourceText = CharacterTable.UnicodeMap.ElementAt(j).Key
            unicodeText = CharacterTable.UnicodeMap.ElementAt(j).Value
            With selection.Find
                .Text = sourceText
                .Replacement.Text = unicodeText
                .Forward = True
                .Wrap = 1
                .Format = True
                .MatchCase = True
                .MatchWholeWord = False
                .Execute(Replace:=2)
            End With
            progress += 0.5
            ' Mid keeps the first two characters of progress, so 25.5 is shown as "25" and 26 as
            ' "26".
            SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString517() & Mid(progress.ToString(), 1, 2) & Resources.StringTable.GetString276())
            ' DoEvents lets the form handle pending messages between entries, so the status column
            ' can repaint during the UnicodeMap pass.
            Application.DoEvents()
        Next

        ' Clearing both formats removes the source-font search filter and the target-font
        ' replacement, so the remaining passes match text in any font and leave fonts unchanged.
        selection.Find.ClearFormatting()
        selection.Find.Replacement.ClearFormatting()

        ' This runs only when the typing-error option is checked, like the TypingErrorMap pass above.
        If TypingErrorCheckBox.Checked = True Then
            ReplaceEachMatch(Resources.StringTable.GetString518(), Resources.StringTable.GetString34(), Resources.StringTable.GetString512(), Resources.StringTable.GetString34(), Resources.StringTable.GetString34(), selection)
        End If

        ' These calls pass GetString34 as prefix and a non-empty-looking middleText, such as
        ' GetString521 or GetString524, which is placed between the two evaluated expressions.
        ReplaceEachMatch(Resources.StringTable.GetString519(), Resources.StringTable.GetString34(), Resources.StringTable.GetString520(), Resources.StringTable.GetString521(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString522(), Resources.StringTable.GetString34(), Resources.StringTable.GetString523(), Resources.StringTable.GetString524(), Resources.StringTable.GetString34(), selection)
        ReplaceEachMatch(Resources.StringTable.GetString525(), Resources.StringTable.GetString34(), Resources.StringTable.GetString523(), Resources.StringTable.GetString521(), Resources.StringTable.GetString34(), selection)
        ' These steps show progress plus 1, 2 and 3 in full, so 20 entries give 36, 37 and 38.
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString517() & CStr(progress + 1) & Resources.StringTable.GetString276())
        ReplaceEachMatch(Resources.StringTable.GetString526(), Resources.StringTable.GetString260(), Resources.StringTable.GetString527(), Resources.StringTable.GetString521(), Resources.StringTable.GetString34(), selection)
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString517() & CStr(progress + 2) & Resources.StringTable.GetString276())
        ReplaceEachMatch(Resources.StringTable.GetString528(), Resources.StringTable.GetString34(), Resources.StringTable.GetString529(), Resources.StringTable.GetString524(), Resources.StringTable.GetString34(), selection)
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), _statusPrefix & Resources.StringTable.GetString517() & CStr(progress + 3) & Resources.StringTable.GetString276())
        ReplaceEachMatch(Resources.StringTable.GetString530(), Resources.StringTable.GetString34(), Resources.StringTable.GetString531(), Resources.StringTable.GetString521(), Resources.StringTable.GetString34(), selection)
        ' ReplaceEachMatchWithStatus then appends its running match count after this same
        ' GetString532 label.
        SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), Resources.StringTable.GetString532())
        ReplaceEachMatchWithStatus(Resources.StringTable.GetString533(), Resources.StringTable.GetString34(), Resources.StringTable.GetString529(), Resources.StringTable.GetString521(), Resources.StringTable.GetString34(), selection)

    End Sub
    ''' <summary>
    ''' This is the same search-and-replace loop as ReplaceEachMatch, but it counts matches and
    ''' shows the running count in the status column.
    ''' </summary>
    Private Sub ReplaceEachMatchWithStatus(ByVal searchText As String, ByVal prefix As String, ByVal firstExpression As String, ByVal middleText As String, ByVal lastExpression As String, ByVal selection As Object)
        ' matchCount is a local that starts at 0 on every call, so the shown count covers only
        ' this call's matches.
        Dim matchCount As Double
        Dim matchedText As String = Resources.StringTable.GetString34()
        Dim marker As String = Resources.StringTable.GetString534()
        ' The language is set on every call, before any Eval, so the shared _scriptEngine is ready
        ' even if it was used elsewhere with another setting.
        _scriptEngine.Language = Resources.StringTable.GetString535()


        On Error Resume Next

        ' As in ReplaceEachMatch, a failed call ends the loop.
        While Err.Number = 0
            With selection.Find
                .Text = searchText
                .Forward = True
                .Wrap = 1
                .Format = True
                .MatchCase = True
                .MatchWholeWord = False
                .Execute()
                ' matchedText is read right after the find, before the late-bound call below can
                ' change the selection.
                matchedText = selection.Text
                If .Forward = True Then
                    ' This calls the method named by GetString474 on selection, passing 1 as the
                    ' argument named by GetString536 when Forward is True, and 0 otherwise.
                    NewLateBinding.LateCall(selection, Nothing, Resources.StringTable.GetString474(), New Object() {1}, New String() {Resources.StringTable.GetString536()}, Nothing, Nothing, True)
                Else
                    NewLateBinding.LateCall(selection, Nothing, Resources.StringTable.GetString474(), New Object() {0}, New String() {Resources.StringTable.GetString536()}, Nothing, Nothing, True)
                End If
                If .Found = True Then
                    matchCount += 1
                    ' The marker handling here matches ReplaceEachMatch.
                    firstExpression = Replace(firstExpression, marker, Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114())
                    lastExpression = Replace(lastExpression, marker, Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114())
                    marker = Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114()

                    ' The evaluated expressions are joined as prefix, first result, middleText and
                    ' last result. Replace:=1 then puts that text in place of the current match.
                    .Replacement.Text = prefix & _scriptEngine.Eval(firstExpression) & middleText & _scriptEngine.Eval(lastExpression)
                    .Execute(Replace:=1)
                    matchedText = Resources.StringTable.GetString34()

                    ' After the third match, for example, the column reads GetString532 followed
                    ' by 3.
                    SetPropertyThreadSafe(FileList, _currentItem.SubItems(3), Resources.StringTable.GetString532() & matchCount)
                Else : Exit While
                End If
            End With
        End While
    End Sub

    Private Sub ReplaceEachMatch(ByVal searchText As String, ByVal prefix As String, ByVal firstExpression As String, ByVal middleText As String, ByVal lastExpression As String, ByVal selection As Object)
        ' matchedText and marker are reset on every call, so marker substitution starts fresh for
        ' each pattern.
        Dim matchedText As String = Resources.StringTable.GetString34()
        Dim marker As String = Resources.StringTable.GetString534()
        _scriptEngine.Language = Resources.StringTable.GetString535()


        On Error Resume Next

        ' The loop ends when a search finds nothing or a call fails. Each pass replaces one match,
        ' so replacement text that itself matches searchText keeps the loop running.
        While Err.Number = 0
            With selection.Find
                .Text = searchText
                .Forward = True
                .Wrap = 1
                .Format = True
                .MatchCase = True
                .MatchWholeWord = False
                ' Without a Replace argument, this only finds the next match and moves selection
                ' onto it, so its Text can be read below.
                .Execute()
                ' Because Execute moved the selection onto the match, selection.Text here is the
                ' text that was found, or the old selection text if nothing was found.
                matchedText = selection.Text
                If .Forward = True Then
                    NewLateBinding.LateCall(selection, Nothing, Resources.StringTable.GetString474(), New Object() {1}, New String() {Resources.StringTable.GetString536()}, Nothing, Nothing, True)
                Else
                    NewLateBinding.LateCall(selection, Nothing, Resources.StringTable.GetString474(), New Object() {0}, New String() {Resources.StringTable.GetString536()}, Nothing, Nothing, True)
                End If
                If .Found = True Then
                    ' Each match swaps the current marker in firstExpression and lastExpression
                    ' for the matched text wrapped in GetString114. That wrapped text then becomes
                    ' the marker, so the next match overwrites the previous match's text. The
                    ' marker starts as GetString534.
                    firstExpression = Replace(firstExpression, marker, Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114())
                    lastExpression = Replace(lastExpression, marker, Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114())
                    marker = Resources.StringTable.GetString114() & matchedText & Resources.StringTable.GetString114()

                    ' Eval runs firstExpression and lastExpression in _scriptEngine's language
                    ' after the marker substitution above. Their results wrap middleText, and
                    ' prefix goes in front.
                    .Replacement.Text = prefix & _scriptEngine.Eval(firstExpression) & middleText & _scriptEngine.Eval(lastExpression)
                    .Execute(Replace:=1)
                    ' matchedText is reset so the next pass cannot reuse this match's text.
                    matchedText = Resources.StringTable.GetString34()
                Else : Exit While
                End If
            End With
        End While
    End Sub

    Private Sub OpenInformationPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InformationButton.Click
        ShowInformationPanel()
    End Sub

    Private Sub OpenHomepage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolButton.Click
        System.Diagnostics.Process.Start(AppState.HomepageUrl)
    End Sub

    Private Sub OpenSupportPage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        System.Diagnostics.Process.Start(AppState.HomepageUrl)
    End Sub

    Private Sub OpenDocumentation(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentationButton.Click
        System.Diagnostics.Process.Start(AppState.HomepageUrl)
    End Sub

    Private Sub ShowPanelOnClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowInformationPanel()
    End Sub

    ''' <summary>
    ''' The main layout stays disabled while InformationPanel is shown, and HideInfoPanel re-enables it.
    ''' </summary>
    Public Sub ShowInformationPanel()
        On Error Resume Next
        Me.WindowLayout.Enabled = False
        InformationPanel.BringToFront()
        InformationPanel.Visible = True
        ' CloseWord runs each time the information panel opens. Under On Error Resume Next, a
        ' failure there is skipped.
        CloseWord()
    End Sub

    Private Sub OpenConvertPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConvertToolButton.Click
        ShowConvertPanel()
    End Sub

    ''' <summary>
    ''' OK and Cancel are handled the same way: both hide ViewOptionsPanel and re-enable
    ''' WindowLayout, and neither reads or keeps the panel's choices.
    ''' </summary>
    Private Sub ClosePanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click, CancelButton.Click

        ViewOptionsPanel.Visible = False
        WindowLayout.Enabled = True
    End Sub
    Private Sub HideInfoPanel(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseInformationButton.Click

        InformationPanel.Visible = False
        WindowLayout.Enabled = True
    End Sub

    Private Sub ConfirmClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only OK lets the form close; Cancel or dismissing the box sets e.Cancel and keeps the
        ' form open.
        Dim closingMessage As DialogResult = MessageBox.Show(Resources.StringTable.GetString537(), Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If closingMessage = Windows.Forms.DialogResult.OK Then
            e.Cancel = False

        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub ExitApplication(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitLabel.Click
        Try
            Me.WindowLayout.Enabled = True
            ' Kill ends the process at once, so FormClosing does not fire and ConfirmClose's
            ' prompt is not shown on this path. The empty Catch discards any failure here.
            System.Diagnostics.Process.GetCurrentProcess.Kill()

        Catch ex As Exception

        End Try
    End Sub

    Public Sub PopulateFontList(ByVal cmbFont As ToolStripComboBox)
        Dim family As FontFamily
        For Each family In FontFamily.Families
            ' A family is added if its name contains any of six strings. IndexOf here is
            ' case-sensitive, and Or evaluates all six tests even after one matches.
            If family.Name.IndexOf(Resources.StringTable.GetString538()) >= 0 Or family.Name.IndexOf(Resources.StringTable.GetString539()) >= 0 Or family.Name.IndexOf(Resources.StringTable.GetString540()) >= 0 Or family.Name.IndexOf(Resources.StringTable.GetString541()) >= 0 Or family.Name.IndexOf(Resources.StringTable.GetString542()) >= 0 Or family.Name.IndexOf(Resources.StringTable.GetString543()) >= 0 Then
                cmbFont.Items.Add(family.Name)
            End If
        Next
        ' This selects the first entry of TargetFontCombo, not of cmbFont. That list must already
        ' hold at least one item, or the assignment throws.
        TargetFontCombo.SelectedIndex = 0
    End Sub

    Private Sub InitializeDefaults(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On load, FontNameCombo is filled from the installed fonts, and the target folder
        ' defaults to the user's desktop path.
        PopulateFontList(FontNameCombo)
        TargetFolderText.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Sub
End Class
