' Stands in for the licence server, which cannot be had here: it logs each request and always refuses.
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    ''' <summary>Arguments: [port] (default 8517) and --garbled (reply with text that is not JSON).</summary>
    Sub Main(ByVal args As String())
        Dim port As String = If(args.FirstOrDefault(Function(a) Not a.StartsWith("--")), "8517")
        Dim reply As Byte() = Encoding.UTF8.GetBytes(If(args.Contains("--garbled"), "not a licence reply", "{""KruToMan"":""REFUSED""}"))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Log("listening on http://127.0.0.1:" & port & "/")
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                    Log(context.Request.HttpMethod & " " & context.Request.Url.AbsolutePath & " " & reader.ReadToEnd())
                End Using
                context.Response.KeepAlive = False
                context.Response.ContentType = "application/json"
                context.Response.OutputStream.Write(reply, 0, reply.Length)
                context.Response.Close()
            Catch ex As Exception
                Log(ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Log(ByVal line As String)
        Console.WriteLine(line)
        Console.Out.Flush()
    End Sub
End Module
