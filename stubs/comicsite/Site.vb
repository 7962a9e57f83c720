' Stand-in for the comic site and its picture server, which can't be reached from here.
' comicsite FOLDER PORT: answers as an HTTP proxy at PORT; http://HOST/PATH is the file FOLDER/HOST/PATH, or 404.
Public Module Site

    Public Sub Main(ByVal args() As String)
        Dim listener As New System.Net.HttpListener
        listener.Prefixes.Add("http://*:" & args(1) & "/")
        listener.Start()
        Do
            Dim context As System.Net.HttpListenerContext = listener.GetContext()
            Dim file As String = IO.Path.Combine(args(0), context.Request.Url.Host & context.Request.Url.AbsolutePath)
            If IO.File.Exists(file) Then
                Dim data() As Byte = IO.File.ReadAllBytes(file)
                context.Response.OutputStream.Write(data, 0, data.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
