Imports System.IO

Namespace Global.GetAllFiles
    Public Class CustomDirectory
        ''' <summary>
        ''' The files of one folder, not of its subfolders, that match any of the patterns, which
        ''' are separated as the callers separate them. count receives how many were found.
        ''' </summary>
        Public Shared Function GetFiles(ByVal folder As String, ByVal patterns As String, ByRef count As Integer) As String()
            Dim found As New List(Of String)
            For Each pattern As String In patterns.Split(New String() {Resources.StringTable.GetString188()}, StringSplitOptions.RemoveEmptyEntries)
                found.AddRange(Directory.GetFiles(folder, pattern.Trim()))
            Next
            Dim files As String() = found.Distinct().ToArray()
            count = files.Length
            Return files
        End Function
    End Class
End Namespace
