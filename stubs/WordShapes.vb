' Stands in for Word, which cannot be had here: collections, text box shapes and the tables the program adds.

''' <summary>A one-based collection as late binding reads it: Count, Item(index) and For Each.</summary>
Public Class WordCollection(Of T)
    Implements IEnumerable

    Friend ReadOnly List As New List(Of T)

    Public ReadOnly Property Count As Integer
        Get
            Return List.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As T
        Get
            If Index < 1 OrElse Index > List.Count Then Throw New Exception("The requested member of the collection does not exist.")
            Return List(Index - 1)
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
End Class

''' <summary>One of the main text's text boxes. Type 17 is a text box, 6 a group whose text boxes are its GroupItems (a group has no text of its own).</summary>
Public Class WordShape
    Public ReadOnly Property [Type] As Integer
    Public ReadOnly Property Name As String
    Public ReadOnly Property TextFrame As WordTextFrame
    Public ReadOnly Property GroupItems As New WordCollection(Of WordShape)()

    Friend Sub New(ByVal shapeType As Integer, ByVal name As String, ByVal story As WordStory)
        Me.Type = shapeType
        Me.Name = name
        TextFrame = New WordTextFrame(story)
    End Sub
End Class

Public Class WordTextFrame
    Private ReadOnly _story As WordStory
    Public Property MarginLeft As Single = 7.2F
    Public Property MarginRight As Single = 7.2F
    Public Property MarginTop As Single = 3.6F
    Public Property MarginBottom As Single = 3.6F

    Friend Sub New(ByVal story As WordStory)
        _story = story
    End Sub

    Public ReadOnly Property HasText As Boolean
        Get
            Return _story IsNot Nothing AndAlso _story.Text.Any(Function(c) c <> vbCr)
        End Get
    End Property

    Public ReadOnly Property TextRange As WordRange
        Get
            If _story Is Nothing Then Throw New Exception("This member can only be accessed for a single shape.")
            Return New WordRange(_story, 0, _story.Text.Length)
        End Get
    End Property
End Class

''' <summary>The tables the program adds. Tables already in a file are read as plain paragraphs of the main text.</summary>
Public Class WordTables
    Inherits WordCollection(Of WordTable)

    Private ReadOnly _document As WordDocument

    Friend Sub New(ByVal document As WordDocument)
        _document = document
    End Sub

    ''' <summary>The new table's cells take the range's format; the selection goes into its first cell.</summary>
    Public Function Add(ByVal Range As WordRange, ByVal NumRows As Integer, ByVal NumColumns As Integer, Optional ByVal DefaultTableBehavior As Object = Nothing, Optional ByVal AutoFitBehavior As Object = Nothing) As WordTable
        Dim table As New WordTable(_document, NumRows, NumColumns, Range.CurrentFormat(), Range.Start)
        List.Add(table)
        _document.Selection.MoveTo(table.Cells(0), 0, 0)
        Return table
    End Function
End Class

''' <summary>A table held as one small story per cell, row after row; Find covers them with the main text.</summary>
Public Class WordTable
    Private ReadOnly _document As WordDocument
    Private ReadOnly _columns As Integer
    Private ReadOnly _format As CharFormat
    Private ReadOnly _anchor As Integer
    Friend ReadOnly Cells As New List(Of WordStory)

    Friend Sub New(ByVal document As WordDocument, ByVal rows As Integer, ByVal columns As Integer, ByVal format As CharFormat, ByVal anchor As Integer)
        _document = document
        _columns = Math.Max(1, columns)
        _format = format
        _anchor = anchor
        For i As Integer = 1 To Math.Max(1, rows)
            AddRow()
        Next
    End Sub

    Private Sub AddRow()
        For i As Integer = 1 To _columns
            Cells.Add(New WordStory(_document, _format) With {.Table = Me})
        Next
    End Sub

    Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As WordCell
        Dim index As Integer = (Row - 1) * _columns + Column - 1
        If Column < 1 OrElse Column > _columns OrElse index < 0 OrElse index >= Cells.Count Then Throw New Exception("The requested member of the collection does not exist.")
        Return New WordCell(Cells(index))
    End Function

    ''' <summary>The cell after this one, adding a row after the last cell.</summary>
    Friend Function NextCell(ByVal current As WordStory) As WordStory
        Dim index As Integer = Cells.IndexOf(current) + 1
        If index >= Cells.Count Then AddRow()
        Return Cells(index)
    End Function

    ''' <summary>Removes the table and its text; a selection inside it goes back to where the table stood.</summary>
    Public Sub Delete()
        _document.Tables.List.Remove(Me)
        If _document.Selection.Story.Table Is Me Then
            Dim position As Integer = Math.Min(_anchor, _document.Main.Text.Length)
            _document.Selection.MoveTo(_document.Main, position, position)
        End If
    End Sub
End Class

''' <summary>Range.Text gives the cell's text without the end-of-cell mark.</summary>
Public Class WordCell
    Private ReadOnly _story As WordStory

    Friend Sub New(ByVal story As WordStory)
        _story = story
    End Sub

    Public ReadOnly Property Range As WordRange
        Get
            Return New WordRange(_story, 0, _story.Text.Length)
        End Get
    End Property
End Class
