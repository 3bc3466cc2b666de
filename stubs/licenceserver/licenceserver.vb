' Stand-in for the vendor's licence server: a tiny HTTP server that refuses every key and
' activation code. Start it with the address to listen on, e.g. http://127.0.0.1:8765/
Public Module licenceserver
    Public Sub Main(ByVal args() As String)
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(args(0))
        listener.Start()
        Do
            Dim context As Net.HttpListenerContext = listener.GetContext()
            Dim answer() As Byte = Text.Encoding.UTF8.GetBytes("This key or activation code is not registered.")
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
