Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Threading

''' <summary>
''' The fetch: requests the camera's MJPEG stream and cuts the JPEGs out of it on its own thread.
''' </summary>
Partial Public NotInheritable Class JpegLoader
    Private mRequest As HttpWebRequest
    Private mStopRequested As Boolean
    ''' <summary>
    ''' The shortest time in seconds between two frames that are handed on; 0 hands on every frame.
    ''' </summary>
    Private mFrameInterval As Double
    Private mLastFrameTime As DateTime

    Public Property CurrentImage As System.Windows.Media.Imaging.BitmapImage
        Get
            Return mBitmapImage
        End Get
        Set(ByVal value As System.Windows.Media.Imaging.BitmapImage)
            mBitmapImage = value
        End Set
    End Property

    Public ReadOnly Property CurrentBitmap As Bitmap
        Get
            Return mBitmap
        End Get
    End Property

    ''' <summary>
    ''' The JPEG bytes of the newest frame handed on; Nothing before the first one.
    ''' </summary>
    Public ReadOnly Property CurrentFrame As Byte()
        Get
            Return Frame
        End Get
    End Property

    ''' <summary>
    ''' Starts fetching with the camera settings. The handlers are called on the fetch thread.
    ''' </summary>
    Public Sub StartFetch(ByVal fetchStart As RefreshHandler, ByVal statusChanged As StatusHandler, ByVal stopRequest As StopHandler)
        FetchStartHandler = fetchStart
        StatusChangedHandler = statusChanged
        StopRequestHandler = stopRequest
        mStopRequested = False
        ReadyEvent.Reset()
        mJPEGFetchThread = New Thread(AddressOf Fetch) With {.IsBackground = True}
        mJPEGFetchThread.Start()
    End Sub

    ''' <summary>
    ''' Ends the fetch and waits for its thread; StopRequestHandler is not called.
    ''' </summary>
    Public Sub StopFetch()
        mStopRequested = True
        If mRequest IsNot Nothing Then mRequest.Abort()
        If mJPEGFetchThread IsNot Nothing Then mJPEGFetchThread.Join()
    End Sub

    Private Sub Fetch()
        Dim cfg As My.MySettings = GetSettings()
        Dim url As String = cfg.cameraURL & ":" & cfg.cameraPort & "/" & cfg.cameraStreamPage
        If cfg.cameraResolution <> String.Empty Then url &= "?resolution=" & cfg.cameraResolution.Split(";"c)(0)
        mFrameInterval = If(cfg.cameraFPS = String.Empty, 0, 1 / Val(cfg.cameraFPS))
        mLastFrameTime = DateTime.MinValue
        FetchStartHandler()
        Try
            StatusChangedHandler("Connecting to " & url)
            mRequest = CType(WebRequest.Create(url), HttpWebRequest)
            mRequest.Timeout = cfg.cameraTimeout * 1000
            mRequest.ReadWriteTimeout = cfg.cameraTimeout * 1000
            Dim credentials As String = cfg.cameraLogin & ":" & AppConstants.Decrypt(cfg.cameraPassword, AppConstants.LookupKey)
            mRequest.Headers(HttpRequestHeader.Authorization) = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(credentials))
            Using response As WebResponse = mRequest.GetResponse()
                StatusChangedHandler("Connected")
                Dim context As New ReadContext With {.Bytes = New Byte(8191) {}, .Owner = Me}
                Dim job As New ReadContext.ReadJob With {.Reader = New BinaryReader(response.GetResponseStream()), .Context = context}
                job.Execute()
            End Using
            StatusChangedHandler("Disconnected")
        Catch ex As Exception
            ' An error stays in the status line, unless it comes from a requested stop.
            StatusChangedHandler(If(mStopRequested, "Disconnected", "Error: " & ex.Message))
        End Try
        If Not mStopRequested Then StopRequestHandler()
    End Sub

    ''' <summary>
    ''' Reads the stream until it ends or a stop is requested, cutting out each JPEG from its start
    ''' marker to its end marker (FF D9).
    ''' </summary>
    Friend Sub ReadFrame(ByVal reader As BinaryReader, ByVal bytes As Byte())
        Dim jpeg As New MemoryStream()
        Dim previous As Byte = 0
        bRXJpeg = False
        Do Until mStopRequested
            Dim count As Integer = reader.Read(bytes, 0, bytes.Length)
            If count = 0 Then Exit Do
            For i As Integer = 0 To count - 1
                If bRXJpeg Then
                    jpeg.WriteByte(bytes(i))
                    If previous = &HFF AndAlso bytes(i) = &HD9 Then
                        bRXJpeg = False
                        HandOn(jpeg.ToArray())
                        jpeg.SetLength(0)
                    End If
                ElseIf previous = JPEGStartMarker(0) AndAlso bytes(i) = JPEGStartMarker(1) Then
                    bRXJpeg = True
                    jpeg.Write(JPEGStartMarker, 0, JPEGStartMarker.Length)
                End If
                previous = bytes(i)
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Keeps the frame and raises FrameReady, unless it comes sooner than cameraFPS allows.
    ''' </summary>
    Private Sub HandOn(ByVal jpeg As Byte())
        If (DateTime.Now - mLastFrameTime).TotalSeconds < mFrameInterval Then Return
        mLastFrameTime = DateTime.Now
        Frame = jpeg
        mBitmap = New Bitmap(New MemoryStream(jpeg))
        Dim worker As New ImageLoadWorker(Nothing) With {.IsPrimary = True, .Data = jpeg, .Owner = Me}
        worker.Run()
        ReadyEvent.Set()
    End Sub
End Class
