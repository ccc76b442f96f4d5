Imports System.Diagnostics
Imports JCam

<TestFixture>
Public Class EmailTests
    ''' <summary>
    ''' The second test runs an SMTP server on this port; in the first nothing listens here, so
    ''' every send fails.
    ''' </summary>
    Private Const SmtpPort As Integer = 18125

    <TearDown>
    Public Sub CloseWindows()
        CloseMain()
    End Sub

    Private Shared Function UseEmail() As JCam.My.MySettings
        Dim cfg = UseCamera("secret")
        cfg.motionDetection = True
        cfg.motionDetectionThreshold = 2
        cfg.emailNotify = True
        cfg.emailSMTP = "127.0.0.1"
        cfg.emailPort = SmtpPort
        cfg.emailFrom = "jcam@example.com"
        cfg.emailTo = "owner@example.com"
        cfg.emailCC = "neighbour@example.com"
        ' A grouping time of 1 makes tmrEmail tick every second.
        cfg.emailGroupingTime = 1
        Return cfg
    End Function

    <Test>
    Public Sub WithoutAServerNotificationsStayQueuedUpToTheMaximumUntilCleared()
        UseEmail().emailQueueMax = 2
        Dim main = OpenMain()
        main.mnuConnect.PerformClick()
        ' The test camera's moving block gives motion; this waits up to 12 seconds for two queued
        ' notifications and a failed send.
        Assert.That(Pump(Function() main.EmailQueueCount() = 2 AndAlso main.lblStatus.Text.StartsWith("Email not sent"), 12), main.lblStatus.Text)
        ' Substring(8) drops "Motion: "; these two waits see motion fall to 2% or less and rise
        ' again, a further motion event that must not enlarge the full queue.
        Assert.That(Pump(Function() CSng(main.lblMotion.Text.Substring(8).TrimEnd("%"c)) <= 2, 6))
        Assert.That(Pump(Function() CSng(main.lblMotion.Text.Substring(8).TrimEnd("%"c)) > 2, 6))
        Assert.That(main.EmailQueueCount(), [Is].EqualTo(2))
        main.mnuDisconnect.PerformClick()

        Dim settings As New frmSettings
        settings.Show()
        Assert.That(settings.lblEmailQueue.Text, [Is].EqualTo("2"))
        ' Button.PerformClick does nothing while the button cannot be selected, so its tab is
        ' shown first.
        settings.TabControl1.SelectedTab = settings.TabPage6
        settings.butClearEmailQueue.PerformClick()
        Assert.That(settings.lblEmailQueue.Text, [Is].EqualTo("0"))
        Assert.That(main.EmailQueueCount(), [Is].EqualTo(0))
        settings.Close()
    End Sub

    <Test>
    Public Sub QueuedMotionIsSentAsOneEmailWithItsFramesToTheAddressesSet()
        UseEmail()
        Dim output As New Text.StringBuilder
        ' The -u flag keeps Python's output unbuffered, so each printed line of a received message
        ' reaches OutputDataReceived at once.
        Dim server As New Process With {.StartInfo = New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:" & SmtpPort) With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler server.OutputDataReceived, Sub(sender, e)
                                                   ' OutputDataReceived runs off the test thread, so
                                                   ' writing and reading output share one lock.
                                                   SyncLock output
                                                       output.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        Dim received As Func(Of String) = Function()
                                              SyncLock output
                                                  Return output.ToString()
                                              End SyncLock
                                          End Function
        server.Start()
        server.BeginOutputReadLine()
        Try
            Dim main = OpenMain()
            main.mnuConnect.PerformClick()
            ' The wait ends when the server has printed a whole message, which closes with END
            ' MESSAGE.
            Assert.That(Pump(Function() received().Contains("END MESSAGE"), 15), main.lblStatus.Text)
        Finally
            ' Killed in Finally so the server never outlives a failed wait.
            server.Kill()
        End Try
        Dim message = received()
        Assert.That(message, Does.Contain("To: owner@example.com"))
        ' The Cc header shows emailCC was added to the message.
        Assert.That(message, Does.Contain("Cc: neighbour@example.com"))
        Assert.That(message, Does.Contain("From: jcam@example.com"))
        Assert.That(message, Does.Contain("image/jpeg"))
        Assert.That(message, Does.Match("motion [0-9.]+%"))
    End Sub
End Class
