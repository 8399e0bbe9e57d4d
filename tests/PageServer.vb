''' <summary>
''' Serves the tests' pages on 127.0.0.1, also as the proxy of any other address: it records each request's
''' target and answers with Page(target), a target that ends in "slow" only after two seconds.
''' </summary>
Class PageServer
    Implements IDisposable

    Private ReadOnly listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
    Friend ReadOnly Requests As New Concurrent.ConcurrentQueue(Of String)

    Sub New()
        listener.Start()
        Task.Run(AddressOf Serve)
    End Sub

    ReadOnly Property Address As String
        Get
            Return "http://127.0.0.1:" & CType(listener.LocalEndpoint, Net.IPEndPoint).Port & "/"
        End Get
    End Property

    Shared Function Page(target As String) As String
        Return "<!DOCTYPE html><html><head><title>Page " & target & "</title></head><body></body></html>"
    End Function

    Private Sub Serve()
        Do
            Dim client = listener.AcceptTcpClient()
            Task.Run(Sub() Answer(client))
        Loop
    End Sub

    Private Sub Answer(client As Net.Sockets.TcpClient)
        Using client
            Dim reader As New IO.StreamReader(client.GetStream())
            Dim target = reader.ReadLine().Split(" "c)(1)
            Do Until reader.ReadLine() = ""
            Loop
            Requests.Enqueue(target)
            If target.EndsWith("slow") Then Threading.Thread.Sleep(2000)
            Dim answer = Text.Encoding.UTF8.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/html" & vbCrLf & vbCrLf & Page(target))
            client.GetStream().Write(answer, 0, answer.Length)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub

End Class
