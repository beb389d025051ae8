' Stand-in for the forum server that holds the notice page, which can't be had here.
' Serves the files of a folder by the request's path on a loopback port, also when the request
' comes to it as a proxy (the Url then keeps the original host and path).
' Usage: mono NoticeServer.exe FOLDER PORT
Imports System.IO
Imports System.Net

Public Module NoticeServer
    Public Sub Main(ByVal args As String())
        Dim Root As String = Path.GetFullPath(args(0))
        Dim Listener As New HttpListener()
        Listener.Prefixes.Add("http://+:" & args(1) & "/")
        Listener.Start()
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim FileName As String = Path.GetFullPath(Path.Combine(Root, Context.Request.Url.AbsolutePath.TrimStart("/"c)))
            If FileName.StartsWith(Root) AndAlso File.Exists(FileName) Then
                Dim Body As Byte() = File.ReadAllBytes(FileName)
                Context.Response.ContentLength64 = Body.Length
                Context.Response.OutputStream.Write(Body, 0, Body.Length)
            Else
                Context.Response.StatusCode = 404
            End If
            Context.Response.Close()
        Loop
    End Sub
End Module
