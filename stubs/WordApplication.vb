' Stands in for Word, which cannot be had here: the application, its documents and their views.
Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Found by CreateObject through its ProgId. Only the members the program calls are here.
''' </summary>
<ComVisible(True), ProgId("Word.Application")>
Public Class WordApplication
    Public Property Visible As Boolean
    Public Property ScreenUpdating As Boolean = True
    Public ReadOnly Property Options As New WordOptions()
    Public ReadOnly Property Documents As New WordDocuments()

    Public ReadOnly Property ActiveDocument As WordDocument
        Get
            If Documents.Count = 0 Then Throw New Exception("This command is not available because no document is open.")
            Return Documents(Documents.Count)
        End Get
    End Property

    Public ReadOnly Property Selection As WordSelection
        Get
            Return ActiveDocument.Selection
        End Get
    End Property

    Public Sub Quit(Optional ByVal SaveChanges As Object = Nothing)
        While Documents.Count > 0
            Documents(1).Close()
        End While
    End Sub
End Class

''' <summary>The application options the program switches off and on again: plain stored values.</summary>
Public Class WordOptions
    Public Property CheckSpellingAsYouType As Boolean = True
    Public Property CheckGrammarAsYouType As Boolean = True
    Public Property AutoFormatAsYouTypeReplaceQuotes As Boolean = True
    Public Property AutoFormatAsYouTypeReplaceSymbols As Boolean = True
    Public Property AutoFormatAsYouTypeReplaceOrdinals As Boolean = True
    Public Property AutoFormatAsYouTypeReplaceFractions As Boolean = True
    Public Property AutoFormatAsYouTypeReplaceHyperlinks As Boolean = True
    Public Property AutoFormatReplaceQuotes As Boolean = True
    Public Property AutoFormatReplaceSymbols As Boolean = True
End Class

''' <summary>The open documents; the last one opened is the active one.</summary>
Public Class WordDocuments
    Inherits WordCollection(Of WordDocument)

    ''' <summary>
    ''' Never fails: a file that cannot be read opens as an empty document that remembers why,
    ''' and its first SaveAs raises that error.
    ''' </summary>
    Public Function Open(ByVal FileName As String, Optional ByVal AddToRecentFiles As Object = Nothing) As WordDocument
        Dim document As New WordDocument(Me, FileName)
        List.Add(document)
        Return document
    End Function
End Class

''' <summary>
''' A document: the main text, the primary header and footer, and one story per text box, each
''' a run of characters that carry their own font. The file's bytes are kept so that saving can
''' rewrite the paragraphs of a fresh copy of the original package.
''' </summary>
Public Class WordDocument
    Private ReadOnly _documents As WordDocuments
    Private ReadOnly _bytes As Byte()
    Private ReadOnly _failure As String
    Private _path As String
    Friend ReadOnly Stories As New List(Of WordStory)
    Friend Dirty As Boolean

    Public ReadOnly Property Shapes As New WordCollection(Of WordShape)()
    Public ReadOnly Property Tables As WordTables
    Public ReadOnly Property Selection As WordSelection
    Public ReadOnly Property ActiveWindow As WordWindow
    Public Property ShowSpellingErrors As Boolean = True
    Public Property ShowGrammaticalErrors As Boolean = True

    Friend Sub New(ByVal documents As WordDocuments, ByVal fileName As String)
        _documents = documents
        _path = fileName
        Tables = New WordTables(Me)
        ActiveWindow = New WordWindow(Me)
        Try
            _bytes = File.ReadAllBytes(fileName)
            WordPackage.Load(Me, _bytes)
        Catch ex As Exception
            _failure = "The file could not be read as a Word document: " & Path.GetFileName(fileName) & " (" & ex.Message & ")"
            Stories.Clear()
            Shapes.List.Clear()
            For i As Integer = 1 To 3
                Stories.Add(New WordStory(Me, New CharFormat("Times New Roman", "")))
            Next
        End Try
        Selection = New WordSelection(Main)
    End Sub

    Friend ReadOnly Property Main As WordStory
        Get
            Return Stories(0)
        End Get
    End Property

    ''' <summary>The stories one search goes through: the main text with the cells of every table, or a story alone.</summary>
    Friend Function GroupOf(ByVal story As WordStory) As List(Of WordStory)
        If story IsNot Main AndAlso story.Table Is Nothing Then Return New List(Of WordStory) From {story}
        Dim group As New List(Of WordStory) From {Main}
        For Each table As WordTable In Tables.List
            group.AddRange(table.Cells)
        Next
        Return group
    End Function

    Public Function Range(Optional ByVal Start As Object = Nothing, Optional ByVal [End] As Object = Nothing) As WordRange
        Dim length As Integer = Main.Text.Length
        Dim first As Integer = If(Start Is Nothing, 0, Math.Min(CInt(Start), length))
        Return New WordRange(Main, first, If([End] Is Nothing, length, Math.Max(first, Math.Min(CInt([End]), length))))
    End Function

    Public Function ComputeStatistics(ByVal Statistic As Integer, Optional ByVal IncludeFootnotesAndEndnotes As Object = Nothing) As Integer
        Return WordStory.Count(Main.Text, Statistic)
    End Function

    Public Sub SaveAs(ByVal FileName As String, Optional ByVal AddToRecentFiles As Object = Nothing)
        If _failure IsNot Nothing Then Throw New Exception(_failure)
        WordPackage.Save(Me, _bytes, FileName)
        _path = FileName
        Dirty = False
    End Sub

    ''' <summary>Writes only when something changed since the last save, so an untouched original is never rewritten.</summary>
    Public Sub Save()
        If _failure IsNot Nothing OrElse Not Dirty Then Exit Sub
        WordPackage.Save(Me, _bytes, _path)
        Dirty = False
    End Sub

    Public Sub Close(Optional ByVal SaveChanges As Object = Nothing)
        _documents.List.Remove(Me)
    End Sub
End Class

''' <summary>Serves as the document's ActiveWindow and as that window's ActivePane.</summary>
Public Class WordWindow
    Public ReadOnly Property View As WordView

    Friend Sub New(ByVal document As WordDocument)
        View = New WordView(document)
    End Sub

    Public ReadOnly Property ActivePane As WordWindow
        Get
            Return Me
        End Get
    End Property
End Class

''' <summary>Type: 1 normal, 3 print layout. SeekView: 0 main text, 1 primary header, 4 primary footer.</summary>
Public Class WordView
    Private ReadOnly _document As WordDocument
    Private _seekView As Integer
    Public Property [Type] As Integer = 3

    Friend Sub New(ByVal document As WordDocument)
        _document = document
    End Sub

    ''' <summary>Moves the selection to the start of the story it names.</summary>
    Public Property SeekView As Integer
        Get
            Return _seekView
        End Get
        Set(ByVal value As Integer)
            _seekView = value
            Dim story As WordStory = _document.Main
            If value = 1 Then story = _document.Stories(1)
            If value = 4 Then story = _document.Stories(2)
            _document.Selection.MoveTo(story, 0, 0)
        End Set
    End Property
End Class
