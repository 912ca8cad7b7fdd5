' Stand-in for the licence (key) server that key.key names (keyhttp asks it for the key). It always
' refuses: an HTTP listener on this machine (127.0.0.1) that answers every request with a text
' holding no key. Nothing in Spec starts it; a test does, and writes the key.key that points at it.
Imports System.Net

Friend Class KeyServer
    Implements IDisposable

    ''' <summary>The answer to every request: no key in it.</summary>
    Public Const Refusal As String = "NO KEY"
    Public ReadOnly Url As String
    Private ReadOnly listener As New HttpListener()

    Public Sub New(ByVal port As Integer)
        Url = "http://127.0.0.1:" & port & "/"
        listener.Prefixes.Add(Url)
        listener.Start()
        listener.BeginGetContext(AddressOf Reply, Nothing)
    End Sub

    Private Sub Reply(ByVal ar As IAsyncResult)
        Dim c As HttpListenerContext
        Try
            c = listener.EndGetContext(ar)
            listener.BeginGetContext(AddressOf Reply, Nothing)
        Catch
            Return
        End Try
        Dim b() As Byte = System.Text.Encoding.ASCII.GetBytes(Refusal)
        c.Response.ContentLength64 = b.Length
        c.Response.OutputStream.Write(b, 0, b.Length)
        c.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub
End Class
