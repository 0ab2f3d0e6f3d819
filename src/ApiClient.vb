Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

''' <summary>
''' Talks to the licence server: one JSON request, the reply returned as text.
''' </summary>
Public Class ApiClient
    Public Class RequestPayload
        Public Property KDKey As String
        Public Property CODEA As String
        Public Property CODEB As String
        Public Property CODEC As String
        Public Property CODED As String
    End Class

    Public Class ResponseModel
        Public Property KruToMan As String
    End Class

    ''' <summary>
    ''' Posts the payload as JSON and returns the reply's body. A server that cannot be reached
    ''' or that fails gives the error's message instead, so the caller never waits for ever.
    ''' </summary>
    Public Shared Function PostRequest(ByVal url As String, ByVal payload As RequestPayload) As String
        Try
            Dim request As HttpWebRequest = CType(WebRequest.Create(url), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "application/json"
            request.Timeout = 15000
            Using writer As New StreamWriter(request.GetRequestStream())
                writer.Write(JsonConvert.SerializeObject(payload))
            End Using
            Using response As WebResponse = request.GetResponse(), reader As New StreamReader(response.GetResponseStream())
                Return reader.ReadToEnd()
            End Using
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
End Class
