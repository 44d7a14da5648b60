' Stand-in for a network camera, which is a device: an HTTP server on 127.0.0.1, at the port
' given as the argument, that answers each GET with a freshly drawn JPEG showing the path asked
' for and the time of the request. A request it can't draw gets HTTP 500.
Public Module CameraStub
    Public Sub Main(ByVal args() As String)
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Try
                Using picture As New Bitmap(320, 240), canvas = Graphics.FromImage(picture), jpeg As New System.IO.MemoryStream()
                    canvas.Clear(Color.DarkSlateGray)
                    canvas.DrawString(context.Request.Url.AbsolutePath & vbLf & Now.ToString("HH:mm:ss.fff"), New Font(FontFamily.GenericSansSerif, 20), Brushes.White, 10, 10)
                    picture.Save(jpeg, Imaging.ImageFormat.Jpeg)
                    context.Response.ContentType = "image/jpeg"
                    context.Response.OutputStream.Write(jpeg.ToArray(), 0, CInt(jpeg.Length))
                End Using
            Catch
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub
End Module
