Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' A local HTTP server for the tests: answers HEAD and GET with the bytes of the paths it is given,
''' and 404 for any other path. A path given Nothing is found by HEAD, but GET fails with 500.
''' </summary>
Friend Class UpdateServer
    Implements IDisposable

    Public ReadOnly Url As String
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly files As Dictionary(Of String, Byte())

    Public Sub New(files As Dictionary(Of String, Byte()))
        Me.files = files
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Url = "http://127.0.0.1:" & CType(probe.LocalEndpoint, IPEndPoint).Port & "/"
        probe.Stop()
        listener.Prefixes.Add(Url)
        listener.Start()
        listener.BeginGetContext(AddressOf Serve, Nothing)
    End Sub

    Private Sub Serve(request As IAsyncResult)
        If Not listener.IsListening Then Return
        Dim context = listener.EndGetContext(request)
        listener.BeginGetContext(AddressOf Serve, Nothing)
        Dim body As Byte() = Nothing
        If Not files.TryGetValue(context.Request.Url.AbsolutePath, body) Then
            context.Response.StatusCode = 404
            body = New Byte() {}
        ElseIf body Is Nothing Then
            If context.Request.HttpMethod <> "HEAD" Then context.Response.StatusCode = 500
            body = New Byte() {}
        End If
        context.Response.ContentLength64 = body.Length
        If context.Request.HttpMethod <> "HEAD" Then context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
