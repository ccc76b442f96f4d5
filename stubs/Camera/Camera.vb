' Stand-in for an IP camera, which cannot be had here: serves an MJPEG stream
' (multipart/x-mixed-replace) on 127.0.0.1, behind HTTP Basic credentials.
' Usage: mono Camera.exe PORT PAGE LOGIN PASSWORD
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim server As New CameraServer(CInt(args(0)), args(1), args(2), args(3))
        server.Start()
        Console.WriteLine("Serving http://127.0.0.1:" & args(0) & "/" & args(1) & " until stopped.")
        Thread.Sleep(Timeout.Infinite)
    End Sub
End Module

''' <summary>
''' Answers 401 without the right credentials and 404 for another page; otherwise streams ten frames
''' a second, 320x240 for resolution=8 and 640x480 otherwise, each showing its number and time and a
''' block that moves to a new place every two seconds.
''' </summary>
Public NotInheritable Class CameraServer
    Private ReadOnly mListener As New HttpListener
    Private ReadOnly mPage As String
    Private ReadOnly mCredentials As String

    Public Sub New(ByVal port As Integer, ByVal page As String, ByVal login As String, ByVal password As String)
        mListener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        mPage = "/" & page
        mCredentials = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(login & ":" & password))
    End Sub

    Public Sub Start()
        mListener.Start()
        Dim listening As New Thread(AddressOf Listen) With {.IsBackground = True}
        listening.Start()
    End Sub

    Private Sub Listen()
        Do
            Dim context As HttpListenerContext = mListener.GetContext()
            Dim serving As New Thread(Sub() Serve(context)) With {.IsBackground = True}
            serving.Start()
        Loop
    End Sub

    Private Sub Serve(ByVal context As HttpListenerContext)
        Dim response As HttpListenerResponse = context.Response
        Try
            If context.Request.Headers("Authorization") <> mCredentials Then
                response.StatusCode = 401
                response.AddHeader("WWW-Authenticate", "Basic realm=""camera""")
            ElseIf context.Request.Url.AbsolutePath <> mPage Then
                response.StatusCode = 404
            Else
                Dim size As Size = If(context.Request.QueryString("resolution") = "8", New Size(320, 240), New Size(640, 480))
                response.ContentType = "multipart/x-mixed-replace; boundary=frame"
                Dim number As Integer = 0
                Do
                    number += 1
                    Dim jpeg As Byte() = DrawFrame(size, number)
                    Dim header As Byte() = Encoding.ASCII.GetBytes("--frame" & vbCrLf & "Content-Type: image/jpeg" & vbCrLf & "Content-Length: " & jpeg.Length & vbCrLf & vbCrLf)
                    response.OutputStream.Write(header, 0, header.Length)
                    response.OutputStream.Write(jpeg, 0, jpeg.Length)
                    response.OutputStream.Write(New Byte() {13, 10}, 0, 2)
                    response.OutputStream.Flush()
                    Thread.Sleep(100)
                Loop
            End If
            response.Close()
        Catch ex As Exception
            ' The viewer went away.
        End Try
    End Sub

    Private Shared Function DrawFrame(ByVal size As Size, ByVal number As Integer) As Byte()
        Dim slot As Long = DateTime.Now.Ticks \ TimeSpan.FromSeconds(2).Ticks
        Dim block As New Rectangle(CInt(slot * 97 Mod (size.Width * 3 \ 4)), CInt(slot * 61 Mod (size.Height * 3 \ 4)), size.Width \ 4, size.Height \ 4)
        Using frame As New Bitmap(size.Width, size.Height), g As Graphics = Graphics.FromImage(frame), stream As New MemoryStream()
            g.Clear(Color.DimGray)
            g.FillRectangle(Brushes.White, block)
            g.DrawString("Frame " & number & "  " & DateTime.Now.ToString("HH:mm:ss.fff"), SystemFonts.DefaultFont, Brushes.Yellow, 4, 4)
            frame.Save(stream, ImageFormat.Jpeg)
            Return stream.ToArray()
        End Using
    End Function
End Class
