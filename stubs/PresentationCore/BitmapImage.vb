' Stand-in for WPF's BitmapImage (PresentationCore), which Mono lacks. It holds only the members that
' JpegLoader.vb calls and renders nothing: it keeps the stream it is given.
Namespace System.Windows.Media.Imaging
    Public Class BitmapImage
        Private mInitialised As Boolean

        Public Property StreamSource As System.IO.Stream

        ''' <summary>
        ''' Like the real one, a BitmapImage can be initialised only once.
        ''' </summary>
        Public Sub BeginInit()
            If mInitialised Then Throw New InvalidOperationException("BitmapImage can be initialised only once.")
            mInitialised = True
        End Sub

        Public Sub EndInit()
        End Sub
    End Class
End Namespace
