' Declares the state for fetching JPEG frames, including a fetch thread, callback delegates and
' frame buffers, and turns each frame's bytes into a WPF BitmapImage. ReadContext.ReadJob holds a
' reader and a buffer so that the owner's ReadFrame can be started through a method with no
' parameters. ImageLoadWorker decodes its Data into the owner's CurrentImage and then raises
' FrameReady with the frame bytes, bitmap and image. ReadyEvent is shared by all loader instances
' and starts unsignaled.
Imports System.IO
Imports System.Threading

''' <summary>
''' This class will fetch JPEGs.
''' </summary>
Partial Public NotInheritable Class JpegLoader

#Region " Declarations "
    Private mBitmap As Bitmap
    Private mBitmapImage As System.Windows.Media.Imaging.BitmapImage
    Public Delegate Sub RefreshHandler()
    Public Delegate Sub StatusHandler(ByVal status As String)
    Public Delegate Sub StopHandler()
    Private FetchStartHandler As RefreshHandler
    Private StatusChangedHandler As StatusHandler
    Private StopRequestHandler As StopHandler
    Private JPEGStartMarker As Byte() = New Byte(1) {&HFF, &HD8}
    Private bRXJpeg As Boolean
    Private Frame As Byte()
    Private mJPEGFetchThread As Thread
    ''' <summary>
    ''' Because it is Shared, signalling or resetting it affects every JpegLoader at once; it starts
    ''' unsignaled.
    ''' </summary>
    Public Shared ReadyEvent As New ManualResetEvent(False)
#End Region

    ' To communicate with the form we use events
    ''' <summary>
    ''' Raised every time a new frame is obtained.
    ''' </summary>
    ''' <remarks></remarks>
    Public Event FrameReady As EventHandler(Of ImageLoadedEventArgs)

    Public Sub New()
        ' Starts with an empty BitmapImage, so CurrentImage is set before any frame has been
        ' decoded.
        CurrentImage = New System.Windows.Media.Imaging.BitmapImage
    End Sub

    Friend NotInheritable Class ImageLoadWorker
        Public IsPrimary As Boolean
        Public Data As Byte()
        Public Owner As JpegLoader

        ''' <summary>
        ''' When the source is Nothing, IsPrimary stays False and Owner and Data stay Nothing;
        ''' otherwise Data refers to the same array as the source and is not cloned.
        ''' </summary>
        Public Sub New(ByVal other As ImageLoadWorker)
            If other IsNot Nothing Then
                IsPrimary = other.IsPrimary
                Owner = other.Owner
                Data = other.Data
            End If
        End Sub

        Public Sub Run()
            ' A new BitmapImage is built for each frame, because WPF lets StreamSource be set only
            ' between BeginInit and EndInit.
            Owner.CurrentImage = New System.Windows.Media.Imaging.BitmapImage()
            Owner.CurrentImage.BeginInit()
            Owner.CurrentImage.StreamSource = New MemoryStream(Data)
            Owner.CurrentImage.EndInit()
            ' FrameReadyEvent is the delegate field that VB generates behind FrameReady; copying
            ' it to a local makes the Nothing check and the Invoke use the same delegate even if
            ' subscribers change in between.
            Dim handler As EventHandler(Of ImageLoadedEventArgs) = Owner.FrameReadyEvent
            If handler IsNot Nothing Then
                ' IsPrimary is passed on to handlers as Loaded.
                handler.Invoke(Owner, New ImageLoadedEventArgs With {.ImageData = Owner.CurrentFrame, .Bitmap = Owner.CurrentBitmap, .Image = Owner.CurrentImage, .Loaded = IsPrimary})
            End If
        End Sub
    End Class

    Friend NotInheritable Class ReadContext
        Public Bytes As Byte()
        Public Owner As JpegLoader

        Friend NotInheritable Class ReadJob
            Public Reader As BinaryReader
            Public Context As ReadContext

            Public Sub Execute()
                ' Passes the stored reader and the context's buffer to the owner's ReadFrame.
                Context.Owner.ReadFrame(Reader, Context.Bytes)
            End Sub
        End Class
    End Class
End Class

''' <summary>
''' A bag representing the information about an image.
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class ImageLoadedEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The actual bytes of the Jpeg
    ''' </summary>
    ''' <remarks></remarks>
    Public ImageData As Byte()
    ''' <summary>
    ''' Bitmap representation of the image
    ''' </summary>
    ''' <remarks></remarks>
    Public Bitmap As System.Drawing.Bitmap
    Public Image As System.Windows.Media.Imaging.BitmapImage
    Public Loaded As Boolean
End Class
