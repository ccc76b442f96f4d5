Imports JCam

<TestFixture>
Public Class MotionTests
    ''' <summary>
    ''' Runs after every test in this fixture, so a main window opened by one test is closed before
    ''' the next begins.
    ''' </summary>
    <TearDown>
    Public Sub CloseWindows()
        CloseMain()
    End Sub

    <Test>
    Public Sub MotionIsTheShareOfEvenlySpreadPointsWhoseBrightnessChangedBeyondTheTolerance()
        ' The uniform grey image is the baseline; halfWhite whitens columns 0 to 49, and
        ' cornerWhite whitens only the 10 by 10 square in the bottom-right corner.
        Dim grey As New Bitmap(100, 100)
        Using g = Graphics.FromImage(grey)
            g.Clear(Color.FromArgb(128, 128, 128))
        End Using
        Dim halfWhite As New Bitmap(grey)
        Using g = Graphics.FromImage(halfWhite)
            g.FillRectangle(Brushes.White, 0, 0, 50, 100)
        End Using
        Dim cornerWhite As New Bitmap(grey)
        Using g = Graphics.FromImage(cornerWhite)
            g.FillRectangle(Brushes.White, 90, 90, 10, 10)
        End Using

        ' Two identical images must give no motion, however the points are sampled.
        Assert.That(frmMain.MeasureMotion(grey, New Bitmap(grey), 10, 0.93F, New List(Of Point)), [Is].EqualTo(0))
        Dim changed As New List(Of Point)
        ' With 10 as the argument, the assertions imply 100 sampled points on this 100 by 100
        ' image. Half of them fall in the white left half, giving 50, while the white corner
        ' square holds exactly one, giving 1.
        Assert.That(frmMain.MeasureMotion(grey, halfWhite, 10, 0.93F, changed), [Is].EqualTo(50))
        ' The list is filled with the positions of the points that changed, so every one must lie
        ' in the whitened columns.
        Assert.That(changed, Has.All.Matches(Of Point)(Function(p) p.X < 50))
        Assert.That(frmMain.MeasureMotion(grey, cornerWhite, 10, 0.93F, New List(Of Point)), [Is].EqualTo(1))
        ' Grey to white changes brightness by about 0.5, which a tolerance of 0.4 lets pass.
        Assert.That(frmMain.MeasureMotion(grey, halfWhite, 10, 0.4F, New List(Of Point)), [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub MotionFromTheCameraIsScreenshotAndLogged()
        ' A threshold of 2 means motion above it should both save a screenshot and add a line to
        ' motion.log.
        Dim cfg = UseCamera("secret")
        cfg.motionDetection = True
        cfg.motionDetectionThreshold = 2
        cfg.motionDetectionScreenshot = True
        cfg.motionDetectionLog = True
        cfg.motionDetectionShow = True
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        Dim log = Path.Combine(frmMain.ScreenshotFolder(), "motion.log")
        ' Waits for at least two motion events, each recorded as one log line.
        Assert.That(Pump(Function() File.Exists(log) AndAlso File.ReadAllLines(log).Length >= 2, 12))
        main.mnuDisconnect.PerformClick()
        ' Disconnecting before counting stops further events, so each log line must match exactly
        ' one saved screenshot.
        Assert.That(Screenshots().Length, [Is].EqualTo(File.ReadAllLines(log).Length))
        Assert.That(main.lblMotion.Text, Does.StartWith("Motion: "))
    End Sub

    <Test>
    Public Sub AChangeAboveTheTopThresholdOrWithDetectionOffSavesNothing()
        Dim cfg = UseCamera("secret")
        cfg.motionDetection = True
        cfg.motionDetectionThreshold = 1
        cfg.motionDetectionTopThreshold = 3
        cfg.motionDetectionScreenshot = True
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        ' Substring(8) drops the 8-character "Motion: " prefix and TrimEnd removes the percent
        ' sign, so "Motion: 4.5%" yields 4.5, which exceeds the top threshold of 3.
        Assert.That(Pump(Function() main.lblMotion.Text <> "" AndAlso CSng(main.lblMotion.Text.Substring(8).TrimEnd("%"c)) > 3, 12))
        Assert.That(Screenshots(), [Is].Empty)

        ' After detection is switched off and settings are reloaded, the label is cleared and time
        ' passes with a condition that never holds. An empty label afterwards shows that no
        ' further measuring happened.
        cfg.motionDetection = False
        main._loadSettings()
        main.lblMotion.Text = ""
        Pump(Function() False, 4)
        Assert.That(main.lblMotion.Text, [Is].Empty)
        Assert.That(Screenshots(), [Is].Empty)
    End Sub

    <Test>
    Public Sub AutomaticScreenshotsAreTakenWhileConnected()
        Dim cfg = UseCamera("secret")
        cfg.autoScreenshot = True
        ' An interval of 1 should produce at least two screenshots within the wait below.
        cfg.autoScreenshotInterval = 1
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        Assert.That(Pump(Function() Screenshots().Length >= 2, 6))
        main.mnuDisconnect.PerformClick()
        Dim taken = Screenshots().Length
        ' Waiting after disconnecting shows the automatic timer has stopped taking screenshots.
        Pump(Function() False, 2)
        Assert.That(Screenshots().Length, [Is].EqualTo(taken))
    End Sub
End Class
