Imports System.Diagnostics
Imports System.Threading
Imports Camera

''' <summary>
''' What the tests share: the stand-in camera, settings pointed at it, the main window as the program
''' makes it, and a message pump.
''' </summary>
Friend Module Harness
    Public Const CameraPort As Integer = 18181
    Private mCamera As Process

    ''' <summary>
    ''' Starts the stand-in camera in its own process, as a user does, and waits until it serves.
    ''' </summary>
    Public Sub StartCamera()
        Dim arguments As String = """" & GetType(CameraServer).Assembly.Location & """ " & CameraPort & " videostream.cgi admin secret"
        mCamera = Process.Start(New ProcessStartInfo("mono", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        mCamera.StandardOutput.ReadLine()
    End Sub

    Public Sub StopCamera()
        mCamera.Kill()
        mCamera.WaitForExit()
    End Sub

    ''' <summary>
    ''' Resets every setting, points the camera settings at the stand-in and empties the screenshot folder.
    ''' </summary>
    Public Function UseCamera(ByVal password As String) As JCam.My.MySettings
        Dim cfg As JCam.My.MySettings = JCam.SettingsAccessor.GetSettings()
        cfg.Reset()
        cfg.callUpgrade = False
        cfg.cameraURL = "http://127.0.0.1"
        cfg.cameraPort = CameraPort
        cfg.cameraPassword = JCam.AppConstants.Encrypt(password, JCam.AppConstants.LookupKey)
        Directory.Delete(JCam.frmMain.ScreenshotFolder(), True)
        Return cfg
    End Function

    Public Function OpenMain() As JCam.frmMain
        Dim main As JCam.frmMain = JCam.My.Forms.frmMain
        main.Show()
        Return main
    End Function

    Public Sub CloseMain()
        JCam.My.Forms.frmMain.Close()
    End Sub

    ''' <summary>
    ''' Runs the message loop until the condition holds or the time is up; returns the condition.
    ''' </summary>
    Public Function Pump(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim deadline As DateTime = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Public Function Screenshots() As String()
        Return Directory.GetFiles(JCam.frmMain.ScreenshotFolder(), "*.jpg")
    End Function

    Public Function Connected(ByVal main As JCam.frmMain) As Boolean
        Return main.lblStatus.Text = "Connected" AndAlso main.picFrame.Image IsNot Nothing
    End Function
End Module

<SetUpFixture>
Public Class CameraFixture
    <OneTimeSetUp>
    Public Sub StartTheCamera()
        StartCamera()
    End Sub

    <OneTimeTearDown>
    Public Sub StopTheCamera()
        StopCamera()
    End Sub
End Class
