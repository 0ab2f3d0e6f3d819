' Stands in for Word, which cannot be had here: stories, ranges, the selection, fonts and Find.
Imports System.Text

''' <summary>A character's formatting: its font, the run properties it was read with, and sizes set by a replace.</summary>
Friend Class CharFormat
    Friend ReadOnly FontName As String
    Friend ReadOnly RunXml As String
    Friend ReadOnly Size As Single
    Friend ReadOnly SizeBi As Single

    Friend Sub New(ByVal fontName As String, ByVal runXml As String, Optional ByVal size As Single = 0, Optional ByVal sizeBi As Single = 0)
        Me.FontName = fontName
        Me.RunXml = runXml
        Me.Size = size
        Me.SizeBi = sizeBi
    End Sub

    ''' <summary>An empty font name or a zero size leaves that part as it is.</summary>
    Friend Function Changed(ByVal fontName As String, ByVal size As Single, ByVal sizeBi As Single) As CharFormat
        Return New CharFormat(If(String.IsNullOrEmpty(fontName), Me.FontName, fontName), RunXml, If(size > 0, size, Me.Size), If(sizeBi > 0, sizeBi, Me.SizeBi))
    End Function

    Friend Function Same(ByVal other As CharFormat) As Boolean
        Return other Is Me OrElse (other.FontName = FontName AndAlso other.RunXml = RunXml AndAlso other.Size = Size AndAlso other.SizeBi = SizeBi)
    End Function
End Class

''' <summary>
''' One story of text: paragraphs are separated by vbCr, a page break is vbFormFeed, a line break
''' ChrW(11). Formats holds one entry per character.
''' </summary>
Friend Class WordStory
    Friend ReadOnly Document As WordDocument
    Friend ReadOnly DefaultFormat As CharFormat
    Friend Table As WordTable
    Friend Text As String = ""
    Friend Formats As New List(Of CharFormat)

    Friend Sub New(ByVal document As WordDocument, ByVal defaultFormat As CharFormat)
        Me.Document = document
        Me.DefaultFormat = defaultFormat
    End Sub

    ''' <summary>Takes new content; edits lists (start, end, new length) in old positions, left to right, to move the selection.</summary>
    Friend Sub SetContent(ByVal newText As String, ByVal newFormats As List(Of CharFormat), ByVal edits As List(Of Integer()))
        Text = newText
        Formats = newFormats
        Document.Dirty = True
        For i As Integer = edits.Count - 1 To 0 Step -1
            Document.Selection.Adjust(Me, edits(i)(0), edits(i)(1), edits(i)(2))
        Next
    End Sub

    Friend Sub Replace(ByVal first As Integer, ByVal last As Integer, ByVal value As String, ByVal newFormats As IEnumerable(Of CharFormat))
        Text = Text.Substring(0, first) & value & Text.Substring(last)
        Formats.RemoveRange(first, last - first)
        Formats.InsertRange(first, newFormats)
        Document.Dirty = True
        Document.Selection.Adjust(Me, first, last, value.Length)
    End Sub

    Friend Sub Reformat(ByVal first As Integer, ByVal last As Integer, ByVal fontName As String, ByVal size As Single, ByVal sizeBi As Single)
        Dim changed As New Dictionary(Of CharFormat, CharFormat)
        For i As Integer = first To last - 1
            If Not changed.ContainsKey(Formats(i)) Then changed(Formats(i)) = Formats(i).Changed(fontName, size, sizeBi)
            Formats(i) = changed(Formats(i))
        Next
        Document.Dirty = True
    End Sub

    Friend Shared Function IsMark(ByVal c As Char) As Boolean
        Return c = vbCr OrElse c = vbFormFeed OrElse c = ChrW(7) OrElse c = ChrW(11)
    End Function

    ''' <summary>Statistic 0 counts words, 3 characters without spaces, 5 characters with spaces.</summary>
    Friend Shared Function Count(ByVal text As String, ByVal statistic As Integer) As Integer
        Select Case statistic
            Case 0
                Return text.Split(New Char() {" "c, vbTab, vbCr, vbLf, ChrW(11), vbFormFeed, ChrW(7), ChrW(160)}, StringSplitOptions.RemoveEmptyEntries).Length
            Case 3
                Return text.Count(Function(c) Not Char.IsWhiteSpace(c) AndAlso Not Char.IsControl(c))
            Case 5
                Return text.Count(Function(c) Not Char.IsControl(c))
        End Select
        Return 0
    End Function
End Class

''' <summary>A stretch of one story. Selection derives from it; other ranges are copies that do not follow edits.</summary>
Public Class WordRange
    Friend Story As WordStory
    Friend Start As Integer
    Friend Finish As Integer
    ' The font chosen for typing at a collapsed selection; dropped when the selection moves.
    Friend Typing As CharFormat
    Private _find As WordFind

    Friend Sub New(ByVal story As WordStory, ByVal start As Integer, ByVal finish As Integer)
        Me.Story = story
        Me.Start = start
        Me.Finish = finish
    End Sub

    Friend Sub MoveTo(ByVal story As WordStory, ByVal start As Integer, ByVal finish As Integer)
        Me.Story = story
        Me.Start = start
        Me.Finish = finish
        Typing = Nothing
    End Sub

    ''' <summary>The format new text takes here: the typing font, else the first selected character, else the one before.</summary>
    Friend Function CurrentFormat() As CharFormat
        If Typing IsNot Nothing Then Return Typing
        If Story.Formats.Count = 0 Then Return Story.DefaultFormat
        If Finish > Start Then Return Story.Formats(Start)
        Return Story.Formats(Math.Max(0, Math.Min(Start, Story.Formats.Count) - 1))
    End Function

    Friend Sub ApplyFormat(ByVal fontName As String, ByVal size As Single, ByVal sizeBi As Single)
        If Finish = Start Then
            Typing = CurrentFormat().Changed(fontName, size, sizeBi)
        Else
            Story.Reformat(Start, Finish, fontName, size, sizeBi)
        End If
    End Sub

    ''' <summary>Setting replaces the range with the text in the current format; the range then covers the new text.</summary>
    Public Property Text As String
        Get
            Return Story.Text.Substring(Start, Finish - Start)
        End Get
        Set(ByVal value As String)
            value = If(value, "")
            Dim first As Integer = Start
            Story.Replace(first, Finish, value, Enumerable.Repeat(CurrentFormat(), value.Length))
            MoveTo(Story, first, first + value.Length)
        End Set
    End Property

    Public ReadOnly Property Font As WordFont
        Get
            Return New WordFont(Me)
        End Get
    End Property

    Public ReadOnly Property Find As WordFind
        Get
            If _find Is Nothing Then _find = New WordFind(Me)
            Return _find
        End Get
    End Property

    Public ReadOnly Property Range As WordRange
        Get
            Return New WordRange(Story, Start, Finish) With {.Typing = Typing}
        End Get
    End Property

    ''' <summary>Direction 1 collapses to the start, 0 to the end.</summary>
    Public Sub Collapse(Optional ByVal Direction As Integer = 1)
        If Direction = 0 Then Start = Finish Else Finish = Start
    End Sub

    Public Function ComputeStatistics(ByVal Statistic As Integer, Optional ByVal IncludeFootnotesAndEndnotes As Object = Nothing) As Integer
        Return WordStory.Count(Text, Statistic)
    End Function

    Public Sub [Select]()
        Story.Document.Selection.MoveTo(Story, Start, Finish)
    End Sub
End Class

''' <summary>The document's one selection: it follows edits of its story and moves between stories.</summary>
Public Class WordSelection
    Inherits WordRange

    Friend Sub New(ByVal story As WordStory)
        MyBase.New(story, 0, 0)
    End Sub

    ''' <summary>Moves the selection across a replacement of first..last by length characters.</summary>
    Friend Sub Adjust(ByVal story As WordStory, ByVal first As Integer, ByVal last As Integer, ByVal length As Integer)
        If story IsNot Me.Story Then Exit Sub
        If Start >= last Then
            Start += length - (last - first)
        ElseIf Start > first Then
            Start = first
        End If
        If Finish >= last Then
            Finish += length - (last - first)
        ElseIf Finish > first Then
            Finish = first + length
        End If
    End Sub

    ''' <summary>In a table cell the whole story is the main text with its tables.</summary>
    Public Sub WholeStory()
        Dim story As WordStory = If(Me.Story.Table Is Nothing, Me.Story, Me.Story.Document.Main)
        MoveTo(story, 0, story.Text.Length)
    End Sub

    ''' <summary>Unit 6 goes to the end of the main text; any other unit to the end of the current story.</summary>
    Public Sub EndKey(Optional ByVal Unit As Integer = 5, Optional ByVal Extend As Integer = 0)
        Dim story As WordStory = If(Unit = 6, Me.Story.Document.Main, Me.Story)
        MoveTo(story, story.Text.Length, story.Text.Length)
    End Sub

    Public Sub HomeKey(Optional ByVal Unit As Integer = 5, Optional ByVal Extend As Integer = 0)
        MoveTo(If(Unit = 6, Story.Document.Main, Story), 0, 0)
    End Sub

    ''' <summary>Type 7 inserts a page break, any other type a paragraph mark.</summary>
    Public Sub InsertBreak(Optional ByVal [Type] As Integer = 7)
        Dim format As CharFormat = CurrentFormat()
        Text = If([Type] = 7, vbFormFeed, vbCr)
        Collapse(0)
        Typing = format
    End Sub

    ''' <summary>Unit 12 goes to the next table cell (a new row after the last) and selects its text; other units move one character.</summary>
    Public Sub MoveRight(Optional ByVal Unit As Integer = 1, Optional ByVal Count As Integer = 1, Optional ByVal Extend As Integer = 0)
        For i As Integer = 1 To Count
            If Unit = 12 AndAlso Story.Table IsNot Nothing Then
                Dim cell As WordStory = Story.Table.NextCell(Story)
                MoveTo(cell, 0, cell.Text.Length)
            Else
                Dim position As Integer = Math.Min(Finish + If(Finish = Start, 1, 0), Story.Text.Length)
                MoveTo(Story, position, position)
            End If
        Next
    End Sub
End Class

''' <summary>The font of a range (reads its first character, sets all of it) or of a search (stored values).</summary>
Public Class WordFont
    Private ReadOnly _owner As WordRange
    Private _name As String = ""
    Private _size As Single
    Private _sizeBi As Single

    Friend Sub New(ByVal owner As WordRange)
        _owner = owner
    End Sub

    Public Property Name As String
        Get
            Return If(_owner Is Nothing, _name, _owner.CurrentFormat().FontName)
        End Get
        Set(ByVal value As String)
            If _owner Is Nothing Then _name = If(value, "") Else _owner.ApplyFormat(value, 0, 0)
        End Set
    End Property

    Public Property Size As Single
        Get
            Return If(_owner Is Nothing, _size, _owner.CurrentFormat().Size)
        End Get
        Set(ByVal value As Single)
            If _owner Is Nothing Then _size = value Else _owner.ApplyFormat("", value, 0)
        End Set
    End Property

    Public Property SizeBi As Single
        Get
            Return If(_owner Is Nothing, _sizeBi, _owner.CurrentFormat().SizeBi)
        End Get
        Set(ByVal value As Single)
            If _owner Is Nothing Then _sizeBi = value Else _owner.ApplyFormat("", 0, value)
        End Set
    End Property

    Friend Sub Clear()
        _name = ""
        _size = 0
        _sizeBi = 0
    End Sub
End Class

Public Class WordReplacement
    Public Property Text As String = ""
    Public ReadOnly Property Font As New WordFont(Nothing)

    Public Sub ClearFormatting()
        Font.Clear()
    End Sub
End Class

''' <summary>
''' Find and replace. Text is literal except ^? (any character) and ^^ (caret). With Format and a Font.Name a match must lie wholly in that font; an empty Text then
''' matches each run of characters in it.
''' </summary>
Public Class WordFind
    Private ReadOnly _owner As WordRange
    Private _pattern As List(Of String)
    Private _fontFilter As String

    Public Property Text As String = ""
    Public ReadOnly Property Replacement As New WordReplacement()
    Public ReadOnly Property Font As New WordFont(Nothing)
    Public Property Forward As Boolean = True
    Public Property Wrap As Integer
    Public Property Format As Boolean
    Public Property MatchCase As Boolean
    Public Property MatchWholeWord As Boolean
    Public Property Found As Boolean

    Friend Sub New(ByVal owner As WordRange)
        _owner = owner
    End Sub

    Public Sub ClearFormatting()
        Font.Clear()
    End Sub

    ''' <summary>
    ''' Replace 0 finds the next match and selects it; 1 replaces the next match from the start of
    ''' the selection and selects the new text; 2 replaces every match in the selection, or in the
    ''' whole story when it is collapsed.
    ''' </summary>
    Public Function Execute(Optional ByVal Replace As Integer = 0) As Boolean
        _pattern = Parse(If(Text, ""), "?")
        _fontFilter = If(Format, Font.Name, "")
        Found = False
        If _pattern.Count = 0 AndAlso _fontFilter = "" Then Return False
        If Replace = 2 Then
            Found = ReplaceAll()
            Return Found
        End If
        Dim story As WordStory = Nothing
        Dim hit As Integer() = FindNext(Replace = 1, story)
        If hit Is Nothing Then Return False
        Found = True
        If Replace = 1 Then
            Dim newText As New StringBuilder()
            Dim newFormats As New List(Of CharFormat)
            AppendReplacement(story, hit(0), hit(1), newText, newFormats)
            story.Replace(hit(0), hit(1), newText.ToString(), newFormats)
            hit(1) = hit(0) + newText.Length
        End If
        _owner.MoveTo(story, hit(0), hit(1))
        Return True
    End Function

    Private Function FindNext(ByVal fromStart As Boolean, ByRef story As WordStory) As Integer()
        ' A range other than the selection is searched within itself (onward to its story's end when collapsed).
        If Not TypeOf _owner Is WordSelection Then
            story = _owner.Story
            Return Search(story, _owner.Start, If(_owner.Start = _owner.Finish, story.Text.Length, _owner.Finish))
        End If
        Dim position As Integer = If(fromStart OrElse _owner.Start = _owner.Finish, _owner.Start, _owner.Finish)
        ' From the selection to the end of its stories, then (Wrap 1) round from their start.
        Dim group As List(Of WordStory) = _owner.Story.Document.GroupOf(_owner.Story)
        Dim index As Integer = group.IndexOf(_owner.Story)
        For [step] As Integer = 0 To group.Count
            If index + [step] >= group.Count AndAlso Wrap <> 1 Then Exit For
            story = group((index + [step]) Mod group.Count)
            Dim hit As Integer() = Search(story, If([step] = 0, position, 0), story.Text.Length)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>Left to right, non-overlapping; replaced text is never searched again.</summary>
    Private Function ReplaceAll() As Boolean
        Dim whole As Boolean = _owner.Start = _owner.Finish
        Dim stories As List(Of WordStory) = If(whole AndAlso TypeOf _owner Is WordSelection, _owner.Story.Document.GroupOf(_owner.Story), New List(Of WordStory) From {_owner.Story})
        Dim any As Boolean = False
        For Each story As WordStory In stories
            Dim first As Integer = If(whole, 0, _owner.Start)
            Dim last As Integer = If(whole, story.Text.Length, _owner.Finish)
            Dim newText As New StringBuilder(story.Text.Substring(0, first))
            Dim newFormats As New List(Of CharFormat)(story.Formats.Take(first))
            Dim edits As New List(Of Integer())
            Dim position As Integer = first
            Do
                Dim hit As Integer() = Search(story, position, last)
                If hit Is Nothing Then Exit Do
                newText.Append(story.Text, position, hit(0) - position)
                newFormats.AddRange(story.Formats.Skip(position).Take(hit(0) - position))
                Dim before As Integer = newText.Length
                AppendReplacement(story, hit(0), hit(1), newText, newFormats)
                edits.Add(New Integer() {hit(0), hit(1), newText.Length - before})
                position = hit(1)
            Loop
            If edits.Count = 0 Then Continue For
            any = True
            newText.Append(story.Text, position, story.Text.Length - position)
            newFormats.AddRange(story.Formats.Skip(position))
            story.SetContent(newText.ToString(), newFormats, edits)
        Next
        Return any
    End Function

    ''' <summary>
    ''' An empty replacement text with a replacement font keeps the text and changes its font;
    ''' otherwise the new text takes the first matched character's format and the replacement font.
    ''' </summary>
    Private Sub AppendReplacement(ByVal story As WordStory, ByVal first As Integer, ByVal last As Integer, ByVal newText As StringBuilder, ByVal newFormats As List(Of CharFormat))
        Dim font As WordFont = Replacement.Font
        Dim changes As Boolean = Format AndAlso (font.Name <> "" OrElse font.Size > 0 OrElse font.SizeBi > 0)
        Dim value As String = If(Replacement.Text, "")
        If value = "" AndAlso changes Then
            For i As Integer = first To last - 1
                newText.Append(story.Text(i))
                newFormats.Add(story.Formats(i).Changed(font.Name, font.Size, font.SizeBi))
            Next
            Exit Sub
        End If
        Dim newFormat As CharFormat = story.Formats(first)
        If changes Then newFormat = newFormat.Changed(font.Name, font.Size, font.SizeBi)
        Dim text As String = String.Concat(Parse(value, ""))
        newText.Append(text)
        newFormats.AddRange(Enumerable.Repeat(newFormat, text.Length))
    End Sub

    ''' <summary>
    ''' Splits a find or replacement text into characters, keeping the special ones named in
    ''' specials as "^x" entries; ^^ becomes a caret.
    ''' </summary>
    Private Shared Function Parse(ByVal text As String, ByVal specials As String) As List(Of String)
        Dim parts As New List(Of String)
        Dim i As Integer = 0
        While i < text.Length
            Dim part As String = text(i)
            If text(i) = "^"c AndAlso i + 1 < text.Length AndAlso (specials & "^").IndexOf(text(i + 1)) >= 0 Then
                i += 1
                part = If(text(i) = "^"c, "^", "^" & text(i))
            End If
            parts.Add(part)
            i += 1
        End While
        Return parts
    End Function

    ''' <summary>The first match starting at or after first and ending by last, as {start, end}.</summary>
    Private Function Search(ByVal story As WordStory, ByVal first As Integer, ByVal last As Integer) As Integer()
        If _pattern.Count = 0 Then
            Dim i As Integer = first
            While i < last AndAlso Not InFont(story, i)
                i += 1
            End While
            If i >= last Then Return Nothing
            Dim j As Integer = i
            While j < last AndAlso InFont(story, j)
                j += 1
            End While
            Return New Integer() {i, j}
        End If
        For i As Integer = first To last - _pattern.Count
            If MatchesAt(story, i) Then Return New Integer() {i, i + _pattern.Count}
        Next
        Return Nothing
    End Function

    Private Function MatchesAt(ByVal story As WordStory, ByVal position As Integer) As Boolean
        For k As Integer = 0 To _pattern.Count - 1
            Dim c As Char = story.Text(position + k)
            Dim ok As Boolean
            Select Case _pattern(k)
                Case "^?" : ok = Not WordStory.IsMark(c)
                Case Else
                    Dim wanted As Char = _pattern(k)(0)
                    ok = c = wanted OrElse (Not MatchCase AndAlso Char.ToLowerInvariant(c) = Char.ToLowerInvariant(wanted))
            End Select
            If Not ok OrElse (_fontFilter <> "" AndAlso Not InFont(story, position + k)) Then Return False
        Next
        Return True
    End Function

    Private Function InFont(ByVal story As WordStory, ByVal position As Integer) As Boolean
        Return String.Equals(story.Formats(position).FontName, _fontFilter, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
