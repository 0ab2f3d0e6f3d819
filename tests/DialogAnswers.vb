Imports System.Reflection

''' <summary>
''' Answers, in order, the modal windows that a handler opens (message boxes, file, folder and colour
''' dialogs), so that no test waits on one, and keeps the text of each message box.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly _replies As New Queue(Of Func(Of Form, DialogResult))
    Private ReadOnly _answered As New HashSet(Of Form)
    Private WithEvents Ticker As New Timer With {.Interval = 30}

    Public Sub New(ParamArray replies() As Func(Of Form, DialogResult))
        For Each given In replies
            _replies.Enqueue(given)
        Next
        Ticker.Start()
    End Sub

    Public Shared Function Reply(ByVal result As DialogResult) As Func(Of Form, DialogResult)
        Return Function(f) result
    End Function

    ''' <summary>Answers a file dialog as if these files had been chosen.</summary>
    Public Shared Function Files(ByVal dialog As FileDialog, ParamArray paths() As String) As Func(Of Form, DialogResult)
        Return Function(f)
                   GetType(FileDialog).GetField("fileNames", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(dialog, paths)
                   Return DialogResult.OK
               End Function
    End Function

    ''' <summary>Answers a folder dialog as if this folder had been chosen.</summary>
    Public Shared Function Folder(ByVal dialog As FolderBrowserDialog, ByVal path As String) As Func(Of Form, DialogResult)
        Return Function(f)
                   dialog.SelectedPath = path
                   Return DialogResult.OK
               End Function
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Not TypeOf f Is ProgressForm AndAlso _answered.Add(f) Then
                AddHandler f.VisibleChanged, AddressOf Forget
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = If(_replies.Count > 0, _replies.Dequeue()(f), DialogResult.Cancel)
            End If
        Next
    End Sub

    Private Sub Forget(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = CType(sender, Form)
        If Not f.Visible Then
            _answered.Remove(f)
            RemoveHandler f.VisibleChanged, AddressOf Forget
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Assert.Empty(_replies)
    End Sub
End Class
