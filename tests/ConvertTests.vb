Imports System.IO
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing
Imports Vml = DocumentFormat.OpenXml.Vml
Imports Color = System.Drawing.Color

''' <summary>The convert job as a user runs it, through the main window's controls; the saved copies are read back.</summary>
Public Class ConvertTests
    ''' <summary>
    ''' Every stretch the converter should change starts in this font. WriteDocx puts it in the
    ''' header, footer and text box, so each of those parts holds text to convert.
    ''' </summary>
    Private Const Source As String = "Kruti Dev 010"

    ''' <summary>A paragraph of runs given as font, text, font, text...</summary>
    Private Shared Function Para(ParamArray runs() As String) As Paragraph
        ' Arguments are read in pairs, so an odd count makes runs(i + 1) go past the end. No
        ' arguments give an empty paragraph.
        Dim p As New Paragraph()
        For i As Integer = 0 To runs.Length - 1 Step 2
            ' Ascii and HighAnsi both name the font, and Show reads it back from Ascii. Space is
            ' Preserve so that leading and trailing spaces, as in " f Z k 10% ^? ", survive the
            ' save and the read.
            p.AppendChild(New Run(New RunProperties(New RunFonts With {.Ascii = runs(i), .HighAnsi = runs(i)}), New Text(runs(i + 1)) With {.Space = SpaceProcessingModeValues.Preserve}))
        Next
        Return p
    End Function

    ''' <summary>Writes a .docx with these body runs, and a header, footer and text box in the source font.</summary>
    Private Shared Sub WriteDocx(ByVal file As String, ByVal header As String, ByVal footer As String, ByVal box As String, ParamArray runs() As String)
        ' Disposing the package writes and closes the file, so it is complete before the form
        ' opens it.
        Using package = WordprocessingDocument.Create(file, WordprocessingDocumentType.Document)
            Dim main = package.AddMainDocumentPart()
            ' The header and footer parts are created first so that their relationship ids exist
            ' when the section properties refer to them.
            Dim head = main.AddNewPart(Of HeaderPart)(), foot = main.AddNewPart(Of FooterPart)()
            head.Header = New Header(Para(Source, header))
            foot.Footer = New Footer(Para(Source, footer))
            ' The body holds the run paragraph, then a paragraph whose VML picture carries the
            ' text box, then section properties that make the header and footer the section's
            ' defaults.
            main.Document = New Document(New Body(Para(runs),
                New Paragraph(New Run(New Picture(New Vml.Shape(New Vml.TextBox(New TextBoxContent(Para(Source, box))))))),
                New SectionProperties(New HeaderReference With {.Type = HeaderFooterValues.Default, .Id = main.GetIdOfPart(head)},
                                      New FooterReference With {.Type = HeaderFooterValues.Default, .Id = main.GetIdOfPart(foot)})))
        End Using
    End Sub

    ''' <summary>Body, header, footer and text box, each as "[font]text" per stretch of one font.</summary>
    Private Shared Function Read(ByVal file As String) As String()
        ' The copy is opened read-only (False), so checking it cannot change it.
        Using package = WordprocessingDocument.Open(file, False)
            Dim main = package.MainDocumentPart
            ' The order is body, header, footer, text box, and tests read index 0 for the body.
            ' Body paragraphs inside TextBoxContent are left out so the box is checked on its own.
            ' Each Single() throws if a saved copy has more or fewer than one header, footer or
            ' text box.
            Return {Show(main.Document.Body.Descendants(Of Paragraph)().Where(Function(p) Not p.Ancestors(Of TextBoxContent)().Any())),
                Show(main.HeaderParts.Single().Header.Descendants(Of Paragraph)()), Show(main.FooterParts.Single().Footer.Descendants(Of Paragraph)()),
                Show(main.Document.Body.Descendants(Of TextBoxContent)().Single().Descendants(Of Paragraph)())}
        End Using
    End Function

    Private Shared Function Show(ByVal paragraphs As IEnumerable(Of Paragraph)) As String
        Dim text As String = "", font As String = Nothing
        ' Only runs with a Text element are read. The picture run holding the text box has no
        ' RunProperties, and reading its font would throw.
        For Each run As Run In paragraphs.SelectMany(Function(p) p.Elements(Of Run)()).Where(Function(r) r.Elements(Of Text)().Any())
            ' A marker is written only when the font changes, so neighbouring runs merge. For
            ' example, Mangal "ab", Mangal "c", Arial "d" give "[Mangal]abc[Arial]d". Runs of
            ' different paragraphs are joined with nothing between them.
            If run.RunProperties.RunFonts.Ascii.Value <> font Then font = run.RunProperties.RunFonts.Ascii.Value : text &= "[" & font & "]"
            text &= run.InnerText
        Next
        Return text
    End Function

    ''' <summary>The main window with an empty list, the source font listed, known options.</summary>
    Private Shared Function Prepare() As MainForm
        ' Each test starts from these same settings and changes only what it checks. The font list
        ' is cleared so that it holds the source font alone.
        Dim form As MainForm = ListTests.EmptyWindow()
        form.FontList.Items.Clear()
        form.FontList.Items.Add(Source)
        form.FontNameCombo.Text = Source
        form.TargetFontCombo.Text = "Mangal"
        form.TypingErrorCheckBox.Checked = True
        form.MaintainFormattingCheckBox.Checked = True
        form.AddDocumentFontsCheck.Checked = False
        form.TargetFolderCheckBox.Checked = True
        form.SameFolderCheckBox.Checked = True
        ' This suffix produces names like a_unicode.docx when the copy goes beside the source.
        form.NameSuffixText.Text = "unicode"
        Return form
    End Function

    ''' <summary>Adds the files through the file dialog, then presses Convert on the convert panel.</summary>
    Private Shared Sub Convert(ByVal form As MainForm, ByVal folder As String, ParamArray files() As String)
        ' With no file names, the rows already listed are kept, so a second Convert processes them
        ' again. The folder test relies on this.
        If files.Length > 0 Then ListTests.AddFiles(form, folder, files)
        ' PerformClick raises Click only when the button can be selected, and that needs its panel
        ' to be shown.
        form.ConvertPanel.Visible = True
        form.ProcessButton.PerformClick()
    End Sub

    Private Shared Function Row(ByVal form As MainForm, ByVal index As Integer) As String()
        ' The first cell is the item text itself. The tests read index 3 as the row's status and
        ' index 4 as the path of the saved copy.
        Return form.FileList.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(c) c.Text).ToArray()
    End Function

    <Fact>
    Public Sub ConvertsTextHeaderFooterAndTextBoxInTheTargetFontInBothTextBoxModes()
        Ui.Run(Sub()
                   ' The loop runs once with formatting kept and once without, so both text box
                   ' modes are checked.
                   For Each inPlace As Boolean In {True, False}
                       Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder()
                       form.MaintainFormattingCheckBox.Checked = inPlace
                       ' A second source font: found in the document, or listed beforehand.
                       form.AddDocumentFontsCheck.Checked = inPlace
                       ' With formatting kept, the second font is offered only in the combo and
                       ' reaches the list through the document-fonts option. Otherwise it is
                       ' listed directly. The combo is cleared before the check, so in both modes
                       ' the list must end with both fonts.
                       If inPlace Then form.FontNameCombo.Items.Add("Kruti Dev 011") Else form.FontList.Items.Add("Kruti Dev 011")
                       ' The Arial run holds characters and a ^? sequence, and the expected body
                       ' keeps it unchanged. This shows that only stretches in a listed source
                       ' font are converted.
                       WriteDocx(Path.Combine(folder, "a.docx"), "fgUnh", "Hkkjr", "vkidk fLFkj",
                                 Source, "fuf'pr dk;Z /keZ", "Arial", " f Z k 10% ^? ", "Kruti Dev 011", "dhfrZ iwoZ T+kehu")
                       Convert(form, folder, "a.docx")
                       form.FontNameCombo.Items.Clear()
                       Assert.Equal({Source, "Kruti Dev 011"}, form.FontList.Items.Cast(Of String)())
                       Assert.Equal({"[Mangal]निश्चित कार्य धर्म[Arial] f Z k 10% ^? [Mangal]कीर्ति पूर्व ज़मीन", "[Mangal]हिन्दी", "[Mangal]भारत", "[Mangal]आपका स्थिर"},
                                    Read(Path.Combine(folder, "a_unicode.docx")))
                       ' The time cell is three StringTable texts with runs of digits between
                       ' them.
                       Dim time As String = StringTable.GetString408() & "\d+" & StringTable.GetString406() & "\d+" & StringTable.GetString407()
                       ' The whole row is joined with spaces and must match from start to end,
                       ' with the folder inserted into the pattern as it stands.
                       Assert.Matches("^a\.docx " & folder & "/a\.docx 11 " & time & " " & folder & "\\a_unicode\.docx$", String.Join(" ", Row(form, 0)))
                       ' RoyalBlue marks a converted row. The damaged-file test expects DarkRed
                       ' for a failed one.
                       Assert.Equal(Color.RoyalBlue, form.FileList.Items(0).ForeColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub ShortISignAndRephMoveToTheirPlaces()
        Ui.Run(Sub()
                   Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder()
                   WriteDocx(Path.Combine(folder, "a.docx"), "", "", "",
                             Source, "fgUnh fLFkfr fL=;k¡ fQ+Ye vkÆFkd fpfM+;k dk;kZy; o" & ChrW(&H201D) & "kksZa fo|kFkhZ mnwZ b±/ku ifjorZu")
                   Convert(form, folder, "a.docx")
                   ' Only the body is compared. WriteDocx still adds the empty header, footer and
                   ' text box.
                   Assert.Equal("[Mangal]हिन्दी स्थिति स्त्रियाँ फ़िल्म आर्थिक चिड़िया कार्यालय वर्षों विद्यार्थी उर्दू ईंधन परिवर्तन", Read(Path.Combine(folder, "a_unicode.docx"))(0))
               End Sub)
    End Sub

    <Fact>
    Public Sub MapKeysAreUniqueAndEachCanStillMatchWhenItsTurnComes()
        ' Keys are checked in the dictionary's enumeration order, and no key may contain an
        ' earlier one. If "ab" came after "a", replacing "a" first would leave no "ab" to match.
        Dim keys As List(Of String) = CharacterTable.UnicodeMap.Keys.ToList()
        For i As Integer = 1 To keys.Count - 1
            Dim key As String = keys(i)
            Assert.DoesNotContain(keys.Take(i), Function(earlier) key.Contains(earlier))
        Next
        ' What a typing fix writes stays in the source font, so the map must convert every character of it.
        For Each fixedText As String In CharacterTable.TypingErrorMap.Values
            ' A typing fix writes text that stays in the source font, so each of its characters
            ' must itself be a map key.
            Assert.All(fixedText, Sub(c) Assert.Contains(c.ToString(), keys))
        Next
    End Sub

    <Fact>
    Public Sub CopiesTakeTheSuffixOrAreNumberedInTheTargetFolderOrGoToATimestampedSubfolder()
        Ui.Run(Sub()
                   Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder(), target As String = ListTests.NewFolder("a.docx")
                   WriteDocx(Path.Combine(folder, "a.docx"), "", "", "", Source, "Hkkjr")
                   Convert(form, folder, "a.docx")
                   ' The first run writes beside the source, using the suffix.
                   Assert.Equal(folder & "\a_unicode.docx", Row(form, 0)(4))
                   form.TargetFolderCheckBox.Checked = True
                   form.TimestampFolderCheckBox.Checked = False
                   form.TargetFolderText.Text = target
                   Convert(form, folder)
                   ' With a target folder and no timestamp, the expected name is a_1.docx rather
                   ' than the suffixed one.
                   Assert.Equal(target & "\a_1.docx", Row(form, 0)(4))
                   Assert.Equal("[Mangal]भारत", Read(Path.Combine(target, "a_1.docx"))(0))
                   form.TimestampFolderCheckBox.Checked = True
                   Convert(form, folder)
                   ' Single() requires that the timestamp run added exactly one subfolder to the
                   ' target. The copy inside it keeps the source's own name.
                   Dim stamped As String = Directory.GetDirectories(target).Single()
                   Assert.Equal(target & "\" & Path.GetFileName(stamped) & "\a.docx", Row(form, 0)(4))
                   Assert.True(File.Exists(Path.Combine(stamped, "a.docx")))
               End Sub)
    End Sub

    <Fact>
    Public Sub DamagedFileShowsItsErrorInItsRowAndTheNextFileStillConverts()
        Ui.Run(Sub()
                   Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder()
                   ' Five bytes that cannot be opened as a document. The good file listed after it
                   ' must still convert.
                   File.WriteAllBytes(Path.Combine(folder, "bad.doc"), {&HD0, &HCF, 1, 2, 3})
                   WriteDocx(Path.Combine(folder, "good.docx"), "", "", "", Source, "Hkkjr")
                   Convert(form, folder, "bad.doc", "good.docx")
                   Assert.Equal(Color.DarkRed, form.FileList.Items(0).ForeColor)
                   ' The failed row's status must be non-empty and must begin with neither of
                   ' these two StringTable texts.
                   Assert.DoesNotMatch("^$|^" & StringTable.GetString402() & "|^" & StringTable.GetString408(), Row(form, 0)(3))
                   Assert.Equal(Color.RoyalBlue, form.FileList.Items(1).ForeColor)
                   Assert.Equal("[Mangal]भारत", Read(Path.Combine(folder, "good_unicode.docx"))(0))
                   ' A Word that stops answering fails every call: the reordering search ends instead of looping.
                   Dim rows As Task = Task.Run(Sub() GetType(MainForm).GetMethod("ReplaceEachMatch", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {"^?", "", "", "", "", New Object()}))
                   Assert.True(rows.Wait(10000), "the search did not end")
               End Sub)
    End Sub

    <Fact>
    Public Sub RowsAddedAfterASortGoToTheEndWithTheirOwnCellsAndConvert()
        Ui.Run(Sub()
                   Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder()
                   For Each name As String In {"a.docx", "b.docx", "c.docx", "d.docx"}
                       WriteDocx(Path.Combine(folder, name), "", "", "", Source, "Hkkjr")
                   Next
                   ListTests.AddFiles(form, folder, "b.docx", "a.docx")
                   ' Clicking column 0 sorts the two listed rows. Rows added afterwards must go to
                   ' the end in the order given (d, then c).
                   ListTests.Raise(form.FileList, "OnColumnClick", New ColumnClickEventArgs(0))
                   Convert(form, folder, "d.docx", "c.docx")
                   Assert.Equal({"a.docx", "b.docx", "d.docx", "c.docx"}, ListTests.Names(form))
                   For Each item As ListViewItem In form.FileList.Items
                       ' After the sort, each row still shows its own full path in cell 1.
                       Assert.Equal(Path.Combine(folder, item.Text), item.SubItems(1).Text)
                       Assert.Equal(Color.RoyalBlue, item.ForeColor)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub StopAsksAndEndsTheRunAfterTheCurrentFile()
        Ui.Run(Sub()
                   Dim form As MainForm = Prepare(), folder As String = ListTests.NewFolder()
                   For Each name As String In {"1.docx", "2.docx", "3.docx"}
                       ' Fifty repetitions give each file enough text for the 5 ms timer to catch
                       ' the first one while it is in progress.
                       WriteDocx(Path.Combine(folder, name), "", "", "", Source, String.Join(" ", Enumerable.Repeat("fgUnh dk;Z", 50)))
                   Next
                   ListTests.AddFiles(form, folder, "1.docx", "2.docx", "3.docx")
                   ' Stop is pressed once the first file is under way.
                   Dim watcher As New Timer With {.Interval = 5}
                   AddHandler watcher.Tick, Sub()
                                                Dim status As String = Row(form, 0)(3)
                                                ' The timer waits until the first row's status
                                                ' differs from these texts, then stops itself, so
                                                ' Stop is pressed only once.
                                                If status = "" OrElse status = StringTable.GetString402() OrElse status.StartsWith(StringTable.GetString408()) Then Return
                                                watcher.Stop()
                                                form.StopConvertButton.PerformClick()
                                            End Sub
                   ' Every dialog is answered Yes, and exactly one message, the StringTable text,
                   ' must have been shown.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.Yes))
                       watcher.Start()
                       Convert(form, folder)
                       Assert.Equal({StringTable.GetString547()}, answers.Messages)
                   End Using
                   Assert.StartsWith(StringTable.GetString408(), Row(form, 0)(3))
                   Assert.Equal({"", ""}, {Row(form, 1)(3), Row(form, 2)(3)})
                   ' Only the first file was written. The rows after it keep empty status cells.
                   Assert.Equal({"1_unicode.docx"}, Directory.GetFiles(folder, "*_unicode.docx").Select(Function(f) Path.GetFileName(f)))
               End Sub)
    End Sub
End Class
