Imports System.Drawing.Imaging
Imports System.Reflection
Imports System.Threading
Imports JCam

<TestFixture>
Public Class LiveVideoTests
    <TearDown>
    Public Sub CloseWindows()
        CloseMain()
    End Sub

    <Test>
    Public Sub ConnectShowsMovingFramesAndDisconnectStopsThem()
        UseCamera("secret")
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        Assert.That(Pump(Function() Connected(main)), main.lblStatus.Text)
        ' UseCamera resets cameraResolution, so the URL carries no resolution and the test camera
        ' serves 640x480.
        Assert.That(main.picFrame.Image.Size, [Is].EqualTo(New Size(640, 480)))
        Dim first = main.picFrame.Image
        ' A different Image object shows that later frames keep arriving.
        Assert.That(Pump(Function() main.picFrame.Image IsNot first))

        main.mnuDisconnect.PerformClick()
        Assert.That(Pump(Function() main.lblStatus.Text = "Disconnected"))
        Dim last = main.picFrame.Image
        ' Half a second is five of the camera's frames at ten a second; an unchanged image shows
        ' the fetch has stopped.
        Pump(Function() False, 0.5)
        Assert.That(main.picFrame.Image, [Is].SameAs(last))
    End Sub

    <Test>
    Public Sub AWrongPasswordIsRefusedInTheStatusLine()
        UseCamera("wrong")
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        ' The camera answers 401, and the loader's error status carries that code from the
        ' exception message.
        Assert.That(Pump(Function() main.lblStatus.Text.Contains("401")), main.lblStatus.Text)
        Assert.That(main.picFrame.Image, [Is].Null)
    End Sub

    <Test>
    Public Sub ResolutionAndFrameRateSettingsShapeTheStream()
        Dim cfg = UseCamera("secret")
        ' Only the part before the semicolon, 8, goes into the URL, which makes the camera send
        ' 320x240.
        cfg.cameraResolution = "8;8"
        ' At 2 frames a second HandOn passes a frame only 0.5 s after the last one; the first
        ' passes at once. Over the next 2 seconds that keeps about four or five of the camera's
        ' ten a second, hence the range 3 to 6.
        cfg.cameraFPS = "2"
        Dim loader As New JpegLoader
        Dim frames As Integer = 0
        AddHandler loader.FrameReady, Sub(sender, e) Interlocked.Increment(frames)
        Dim statuses As New List(Of String)
        loader.StartFetch(Sub() statuses.Add("fetch started"), AddressOf statuses.Add, Sub() statuses.Add("stream ended"))
        ' ReadyEvent is shared, reset by StartFetch and set when the first frame is handed on.
        Assert.That(JpegLoader.ReadyEvent.WaitOne(10000))
        Thread.Sleep(2000)
        loader.StopFetch()
        Assert.That(loader.CurrentBitmap.Size, [Is].EqualTo(New Size(320, 240)))
        Assert.That(frames, [Is].InRange(3, 6))
        ' No "stream ended": StopFetch marks the stop as requested, so StopRequestHandler is
        ' skipped and the aborted request reports Disconnected rather than an error.
        Assert.That(statuses, [Is].EqualTo({"fetch started", "Connecting to http://127.0.0.1:18181/videostream.cgi?resolution=8", "Connected", "Disconnected"}))
    End Sub

    <Test>
    Public Sub TheStreamIsCutIntoJpegsAtTheirMarkers()
        Dim red = MakeJpeg(Color.Red)
        Dim blue = MakeJpeg(Color.Blue)
        Dim stream As New MemoryStream()
        For Each jpeg In {red, blue}
            Dim header = Text.Encoding.ASCII.GetBytes(vbCrLf & "--frame" & vbCrLf & "Content-Type: image/jpeg" & vbCrLf & vbCrLf & ChrW(&HFF))
            stream.Write(header, 0, header.Length)
            stream.Write(jpeg, 0, jpeg.Length)
        Next
        stream.Position = 0
        Dim loader As New JpegLoader
        Dim received As New List(Of Byte())
        AddHandler loader.FrameReady, Sub(sender, e) received.Add(e.ImageData)
        ' A loader that never ran Fetch keeps mFrameInterval at 0, so every frame is handed on;
        ' the 100-byte buffer makes each JPEG span several reads, so markers split across reads
        ' must be found through previous.
        loader.ReadFrame(New BinaryReader(stream), New Byte(99) {})
        ' Each frame handed on equals its JPEG byte for byte: the multipart headers around it are
        ' dropped.
        Assert.That(received, [Is].EqualTo({red, blue}))
    End Sub

    <Test>
    Public Sub AutoReconnectBringsTheVideoBackOnceTheCameraRunsAgain()
        Dim cfg = UseCamera("secret")
        cfg.cameraAutoReconnect = True
        cfg.cameraReconnectTimeout = 1
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        Assert.That(Pump(Function() Connected(main)))
        ' Killing the camera mid-stream makes the read fail, so the status shows an error; Finally
        ' restarts the camera even if that wait fails.
        StopCamera()
        Try
            Assert.That(Pump(Function() main.lblStatus.Text.StartsWith("Error")), main.lblStatus.Text)
        Finally
            StartCamera()
        End Try
        Dim before = main.picFrame.Image
        ' tmrReconnect keeps retrying every second until the camera serves again, then a new frame
        ' appears.
        Assert.That(Pump(Function() Connected(main) AndAlso main.picFrame.Image IsNot before), main.lblStatus.Text)
    End Sub

    <Test>
    Public Sub AutoConnectConnectsAtStart()
        UseCamera("secret").cameraAutoConnect = True
        Dim main = OpenMain()
        ' Showing the form runs its Load, which connects without any menu click.
        Assert.That(Pump(Function() Connected(main)), main.lblStatus.Text)
    End Sub

    <Test>
    Public Sub MinimisingToTheTrayDisconnectsAndBringingItBackConnects()
        UseCamera("secret").disconnectOnMinimise = True
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        Assert.That(Pump(Function() Connected(main)))
        main.WindowState = FormWindowState.Minimized
        Assert.That(Pump(Function() Not main.Visible AndAlso main.lblStatus.Text = "Disconnected"), main.Visible & main.lblStatus.Text)
        Assert.That(main.trayIcon.Visible)

        ' trayIcon_DoubleClick is private and a tray double-click cannot be simulated, so it is
        ' invoked by reflection.
        main.GetType().GetMethod("trayIcon_DoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main, {main.trayIcon, EventArgs.Empty})
        Assert.That(Pump(Function() main.Visible AndAlso main.WindowState = FormWindowState.Normal, 3), main.Visible & main.WindowState.ToString())
        ' Clearing the image makes Connected wait for a frame from the new connection.
        main.picFrame.Image = Nothing
        Assert.That(Pump(Function() Connected(main)), main.lblStatus.Text)
    End Sub

    Private Shared Function MakeJpeg(ByVal colour As Color) As Byte()
        ' A 16x16 JPEG in one colour, so the two test frames differ.
        Using picture As New Bitmap(16, 16), g = Graphics.FromImage(picture), stream As New MemoryStream()
            g.Clear(colour)
            picture.Save(stream, ImageFormat.Jpeg)
            Return stream.ToArray()
        End Using
    End Function
End Class
