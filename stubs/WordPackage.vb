' Stands in for Word, which cannot be had here: reads a .docx into stories and writes them back.
Imports System.IO
Imports System.Text
Imports DocumentFormat.OpenXml
Imports DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Wordprocessing

''' <summary>
''' Stories are read from a package and written into a fresh copy of the same package: the runs
''' of each paragraph are replaced by one run per stretch of equal formatting. Runs that hold
''' drawings, fields or other objects are left where they are.
''' </summary>
Friend Module WordPackage

    ''' <summary>Where a story lives: its paragraphs, and those of a fallback copy of the same text box.</summary>
    Private Class StoryPlace
        Public Paragraphs As List(Of Paragraph)
        Public Copy As List(Of Paragraph)
        Public Group As OpenXmlElement
        Public Name As String
    End Class

    Friend Sub Load(ByVal document As WordDocument, ByVal bytes As Byte())
        Using stream As New MemoryStream(bytes, False)
            Using package As WordprocessingDocument = WordprocessingDocument.Open(stream, False)
                Dim fonts As New FontContext(package.MainDocumentPart)
                Dim groups As New Dictionary(Of OpenXmlElement, WordShape)
                For Each place As StoryPlace In FindPlaces(package)
                    Dim story As WordStory = ReadStory(document, place.Paragraphs, fonts)
                    document.Stories.Add(story)
                    If document.Stories.Count <= 3 Then Continue For
                    If place.Group Is Nothing Then
                        document.Shapes.List.Add(New WordShape(17, place.Name, story))
                    Else
                        If Not groups.ContainsKey(place.Group) Then
                            groups(place.Group) = New WordShape(6, place.Name, Nothing)
                            document.Shapes.List.Add(groups(place.Group))
                        End If
                        Dim items As WordCollection(Of WordShape) = groups(place.Group).GroupItems
                        items.List.Add(New WordShape(17, "Text Box " & (items.Count + 1), story))
                    End If
                Next
            End Using
        End Using
    End Sub

    Friend Sub Save(ByVal document As WordDocument, ByVal bytes As Byte(), ByVal fileName As String)
        Using stream As New MemoryStream()
            stream.Write(bytes, 0, bytes.Length)
            Using package As WordprocessingDocument = WordprocessingDocument.Open(stream, True)
                Dim places As List(Of StoryPlace) = FindPlaces(package)
                For i As Integer = 0 To System.Math.Min(places.Count, document.Stories.Count) - 1
                    WriteStory(places(i).Paragraphs, document.Stories(i))
                    If places(i).Copy IsNot Nothing Then WriteStory(places(i).Copy, document.Stories(i))
                Next
            End Using
            File.WriteAllBytes(fileName, stream.ToArray())
        End Using
    End Sub

    ''' <summary>The main text, the primary header, the primary footer, then each text box of the main text.</summary>
    Private Function FindPlaces(ByVal package As WordprocessingDocument) As List(Of StoryPlace)
        Dim main As MainDocumentPart = package.MainDocumentPart
        Dim body As Body = main.Document.Body
        Dim places As New List(Of StoryPlace)
        places.Add(New StoryPlace With {.Paragraphs = OwnParagraphs(body, Nothing)})
        Dim header As String = body.Descendants(Of HeaderReference)().Where(Function(r) r.Type Is Nothing OrElse r.Type.InnerText = "default").Select(Function(r) r.Id?.Value).FirstOrDefault()
        Dim footer As String = body.Descendants(Of FooterReference)().Where(Function(r) r.Type Is Nothing OrElse r.Type.InnerText = "default").Select(Function(r) r.Id?.Value).FirstOrDefault()
        ' Only the first default header and footer reference in the body is read, so each is a
        ' single story. In Word, every section has its own headers and footers, and first-page and
        ' even-page ones are separate stories.
        places.Add(New StoryPlace With {.Paragraphs = If(header Is Nothing, New List(Of Paragraph), OwnParagraphs(DirectCast(main.GetPartById(header), HeaderPart).Header, Nothing))})
        places.Add(New StoryPlace With {.Paragraphs = If(footer Is Nothing, New List(Of Paragraph), OwnParagraphs(DirectCast(main.GetPartById(footer), FooterPart).Footer, Nothing))})

        For Each box As TextBoxContent In body.Descendants(Of TextBoxContent)().ToList()
            If box.Ancestors(Of TextBoxContent)().Any() OrElse InFallback(box) Then Continue For
            Dim place As New StoryPlace With {.Paragraphs = OwnParagraphs(box, box), .Name = ShapeName(box, places.Count - 2)}
            place.Group = box.Ancestors().FirstOrDefault(Function(a) a.LocalName = "wgp")
            ' A drawing usually comes with a fallback picture holding a copy of the same text.
            Dim alternate As OpenXmlElement = box.Ancestors().FirstOrDefault(Function(a) a.LocalName = "AlternateContent")
            If alternate IsNot Nothing Then
                Dim boxes As List(Of TextBoxContent) = alternate.Descendants(Of TextBoxContent)().ToList()
                Dim fallback As List(Of TextBoxContent) = boxes.Where(Function(b) InFallback(b)).ToList()
                Dim index As Integer = boxes.Where(Function(b) Not InFallback(b)).ToList().IndexOf(box)
                If index < fallback.Count Then place.Copy = OwnParagraphs(fallback(index), fallback(index))
            End If
            places.Add(place)
        Next
        Return places
    End Function

    Private Function InFallback(ByVal element As OpenXmlElement) As Boolean
        Return element.Ancestors().Any(Function(a) a.LocalName = "Fallback")
    End Function

    ''' <summary>The paragraphs whose nearest text box is box (Nothing: not in any text box).</summary>
    Private Function OwnParagraphs(ByVal container As OpenXmlElement, ByVal box As TextBoxContent) As List(Of Paragraph)
        Return container.Descendants(Of Paragraph)().Where(Function(p) p.Ancestors(Of TextBoxContent)().FirstOrDefault() Is box).ToList()
    End Function

    Private Function ShapeName(ByVal box As TextBoxContent, ByVal number As Integer) As String
        Dim holder As OpenXmlElement = box.Ancestors().FirstOrDefault(Function(a) a.LocalName = "anchor" OrElse a.LocalName = "inline")
        Dim properties As OpenXmlElement = holder?.Elements().FirstOrDefault(Function(e) e.LocalName = "docPr")
        Dim name As String = properties?.GetAttributes().FirstOrDefault(Function(a) a.LocalName = "name").Value
        Return If(String.IsNullOrEmpty(name), "Text Box " & number, name)
    End Function

    ''' <summary>The runs that hold plain text, in order; runs inside fields and runs holding objects are left out.</summary>
    Private Function TextRuns(ByVal paragraph As Paragraph) As List(Of Run)
        Dim runs As New List(Of Run)
        Dim depth As Integer = 0
        For Each run As Run In paragraph.Descendants(Of Run)()
            If run.Ancestors(Of Paragraph)().First() IsNot paragraph Then Continue For
            ' Every run between a field's begin and end marks is left out of the story text,
            ' including the field's result. In Word, a range's text shows the field result.
            If depth = 0 AndAlso IsTextRun(run) AndAlso Not run.Ancestors(Of SimpleField)().Any() Then runs.Add(run)
            For Each mark As FieldChar In run.Elements(Of FieldChar)()
                If mark.FieldCharType?.InnerText = "begin" Then depth += 1
                If mark.FieldCharType?.InnerText = "end" Then depth = System.Math.Max(0, depth - 1)
            Next
        Next
        Return runs
    End Function

    Private Function IsTextRun(ByVal run As Run) As Boolean
        Return run.ChildElements.Any(Function(e) TypeOf e Is Text OrElse TypeOf e Is TabChar OrElse TypeOf e Is Break OrElse TypeOf e Is CarriageReturn) AndAlso
            Not run.ChildElements.Any(Function(e) TypeOf e Is Drawing OrElse TypeOf e Is Picture OrElse TypeOf e Is EmbeddedObject OrElse TypeOf e Is FieldChar OrElse TypeOf e Is FieldCode OrElse e.LocalName = "AlternateContent")
    End Function

    Private Function RunText(ByVal run As Run) As String
        Dim text As New StringBuilder()
        For Each element As OpenXmlElement In run.ChildElements
            If TypeOf element Is Text Then
                text.Append(element.InnerText)
            ElseIf TypeOf element Is TabChar Then
                text.Append(vbTab)
            ElseIf TypeOf element Is Break Then
                ' A column break also becomes ChrW(11) here. Word gives a column break as Chr(14).
                text.Append(If(DirectCast(element, Break).Type?.InnerText = "page", vbFormFeed, ChrW(11)))
            ElseIf TypeOf element Is CarriageReturn Then
                text.Append(ChrW(11))
            End If
        Next
        Return text.ToString()
    End Function

    ''' <summary>Paragraph texts joined by vbCr; a paragraph mark takes its paragraph's style font.</summary>
    Private Function ReadStory(ByVal document As WordDocument, ByVal paragraphs As List(Of Paragraph), ByVal fonts As FontContext) As WordStory
        Dim story As New WordStory(document, New CharFormat(fonts.Resolve(Nothing, paragraphs.FirstOrDefault()), ""))
        Dim text As New StringBuilder()
        For i As Integer = 0 To paragraphs.Count - 1
            If i > 0 Then
                text.Append(vbCr)
                ' The paragraph mark takes its paragraph style's font and ignores the mark's own
                ' run properties inside the paragraph properties. Word formats the paragraph mark
                ' from those properties.
                story.Formats.Add(New CharFormat(fonts.Resolve(Nothing, paragraphs(i - 1)), ""))
            End If
            For Each run As Run In TextRuns(paragraphs(i))
                Dim format As New CharFormat(fonts.Resolve(run.RunProperties, paragraphs(i)), If(run.RunProperties?.OuterXml, ""))
                Dim value As String = RunText(run)
                text.Append(value)
                story.Formats.AddRange(Enumerable.Repeat(format, value.Length))
            Next
        Next
        story.Text = text.ToString()
        Return story
    End Function

    ''' <summary>Line i of the story goes into paragraph i; extra lines get new paragraphs, missing ones leave a paragraph empty.</summary>
    Private Sub WriteStory(ByVal paragraphs As List(Of Paragraph), ByVal story As WordStory)
        ' Text given to a story with no paragraphs in the file is dropped, such as a header the
        ' file never had. Word would create the header when text is added to it.
        If paragraphs.Count = 0 Then Exit Sub
        Dim lines As String() = story.Text.Split(vbCr)
        Dim position As Integer = 0
        Dim previous As Paragraph = Nothing
        For i As Integer = 0 To System.Math.Max(lines.Length, paragraphs.Count) - 1
            Dim paragraph As Paragraph
            If i < paragraphs.Count Then
                paragraph = paragraphs(i)
            Else
                paragraph = New Paragraph()
                If previous.ParagraphProperties IsNot Nothing Then
                    Dim properties As ParagraphProperties = DirectCast(previous.ParagraphProperties.CloneNode(True), ParagraphProperties)
                    properties.RemoveAllChildren(Of SectionProperties)()
                    paragraph.AppendChild(properties)
                End If
                previous.InsertAfterSelf(paragraph)
            End If
            Dim length As Integer = If(i < lines.Length, lines(i).Length, 0)
            WriteParagraph(paragraph, story, position, length)
            position += length + 1
            previous = paragraph
        Next
    End Sub

    Private Sub WriteParagraph(ByVal paragraph As Paragraph, ByVal story As WordStory, ByVal start As Integer, ByVal length As Integer)
        Dim oldRuns As List(Of Run) = TextRuns(paragraph)
        Dim i As Integer = start
        While i < start + length
            Dim j As Integer = i + 1
            While j < start + length AndAlso story.Formats(j).Same(story.Formats(i))
                j += 1
            End While
            Dim run As Run = MakeRun(story.Text.Substring(i, j - i), story.Formats(i))
            If oldRuns.Count > 0 Then oldRuns(0).InsertBeforeSelf(run) Else paragraph.AppendChild(run)
            i = j
        End While
        For Each run As Run In oldRuns
            run.Remove()
        Next
    End Sub

    ''' <summary>A run in the format's font (ascii, hAnsi and cs) over its original properties.</summary>
    Private Function MakeRun(ByVal text As String, ByVal format As CharFormat) As Run
        Dim properties As RunProperties = If(format.RunXml = "", New RunProperties(), New RunProperties(format.RunXml))
        ' This replaces the whole run-fonts element with plain font names, so a theme font
        ' reference on the original run is lost even when the font did not change. Word keeps the
        ' theme reference on text whose font was not changed.
        properties.RunFonts = New RunFonts With {.Ascii = format.FontName, .HighAnsi = format.FontName, .ComplexScript = format.FontName}
        If format.Size > 0 Then properties.FontSize = New FontSize With {.Val = CStr(CInt(format.Size * 2))}
        If format.SizeBi > 0 Then properties.FontSizeComplexScript = New FontSizeComplexScript With {.Val = CStr(CInt(format.SizeBi * 2))}
        Dim run As New Run(properties)
        Dim piece As New StringBuilder()
        For Each c As Char In text & vbTab
            If c = vbTab OrElse c = ChrW(11) OrElse c = vbFormFeed Then
                If piece.Length > 0 Then run.AppendChild(New Text(piece.ToString()) With {.Space = SpaceProcessingModeValues.Preserve})
                piece.Clear()
                If c = ChrW(11) Then run.AppendChild(New Break())
                If c = vbFormFeed Then run.AppendChild(New Break With {.Type = BreakValues.Page})
                If c = vbTab Then run.AppendChild(New TabChar())
            ElseIf AscW(c) >= 32 Then
                piece.Append(c)
            End If
        Next
        ' The loop ran over one extra tab to flush the last piece; take that tab off again.
        run.LastChild.Remove()
        Return run
    End Function

    ''' <summary>Works out a run's font: its own fonts, its character style, its paragraph style, the document defaults.</summary>
    Private Class FontContext
        Private ReadOnly _styles As Styles
        Private ReadOnly _defaultStyle As String
        Private ReadOnly _minor As String
        Private ReadOnly _major As String

        Public Sub New(ByVal main As MainDocumentPart)
            _styles = main.StyleDefinitionsPart?.Styles
            Dim scheme As DocumentFormat.OpenXml.Drawing.FontScheme = main.ThemePart?.Theme?.ThemeElements?.FontScheme
            _minor = scheme?.MinorFont?.LatinFont?.Typeface?.Value
            _major = scheme?.MajorFont?.LatinFont?.Typeface?.Value
            _defaultStyle = _styles?.Elements(Of Style)().FirstOrDefault(Function(s) s.Type?.InnerText = "paragraph" AndAlso s.Default IsNot Nothing AndAlso s.Default.Value)?.StyleId?.Value
        End Sub

        Public Function Resolve(ByVal properties As RunProperties, ByVal paragraph As Paragraph) As String
            Dim name As String = FontOf(properties?.RunFonts)
            If name Is Nothing Then name = StyleFont(properties?.RunStyle?.Val?.Value)
            If name Is Nothing Then name = StyleFont(If(paragraph?.ParagraphProperties?.ParagraphStyleId?.Val?.Value, _defaultStyle))
            If name Is Nothing Then name = FontOf(_styles?.DocDefaults?.RunPropertiesDefault?.RunPropertiesBaseStyle?.RunFonts)
            Return If(name, "Times New Roman")
        End Function

        Private Function StyleFont(ByVal id As String) As String
            For depth As Integer = 1 To 20
                If id Is Nothing OrElse _styles Is Nothing Then Return Nothing
                Dim wanted As String = id
                Dim style As Style = _styles.Elements(Of Style)().FirstOrDefault(Function(s) s.StyleId?.Value = wanted)
                If style Is Nothing Then Return Nothing
                Dim name As String = FontOf(style.StyleRunProperties?.RunFonts)
                If name IsNot Nothing Then Return name
                id = style.BasedOn?.Val?.Value
            Next
            Return Nothing
        End Function

        Private Function FontOf(ByVal fonts As RunFonts) As String
            If fonts Is Nothing Then Return Nothing
            If fonts.AsciiTheme IsNot Nothing Then
                Dim themed As String = If(fonts.AsciiTheme.InnerText.StartsWith("major"), _major, _minor)
                If themed IsNot Nothing Then Return themed
            End If
            For Each name As String In {fonts.Ascii?.Value, fonts.HighAnsi?.Value, fonts.ComplexScript?.Value}
                If Not String.IsNullOrEmpty(name) Then Return name
            Next
            Return Nothing
        End Function
    End Class
End Module
