Imports System.IO
Imports System.Net
Imports System.Net.Mail

Public Class frmMain
    Private Const TimeFormat As String = "yyyy-MM-dd HH-mm-ss-fff"
    ''' <summary>
    ''' Declared WithEvents so that mLoader_FrameReady is bound to FrameReady; the same loader is
    ''' stopped and started again on every Connect.
    ''' </summary>
    Private WithEvents mLoader As New JpegLoader
    Private mLayout As WindowPositionManager
    ''' <summary>
    ''' True from Connect until Disconnect, or until the stream ends with no reconnect to come.
    ''' </summary>
    Private mConnected As Boolean
    ''' <summary>
    ''' Set on minimising only when a live connection is dropped because of disconnectOnMinimise, so
    ''' restoring from the tray reconnects just in that case.
    ''' </summary>
    Private mReconnectOnRestore As Boolean
    ''' <summary>
    ''' The reference frame for motion detection, always the unmarked bitmap of the last frame
    ''' shown; Nothing means the next frame only becomes the reference and is not measured.
    ''' </summary>
    Private mPreviousFrame As Bitmap
    ''' <summary>
    ''' OnMotion adds to it and tmrEmail_Tick removes what it sent, both on the UI thread.
    ''' </summary>
    Private ReadOnly mEmailQueue As New List(Of EmailNotification)
    ''' <summary>
    ''' True while a send is awaited, so ticks that arrive during the Await return at once instead
    ''' of sending the same notifications twice.
    ''' </summary>
    Private mSending As Boolean

    ''' <summary>
    ''' One motion event: its time and percentage go into the email body, and Frame, the JPEG bytes,
    ''' becomes an attachment.
    ''' </summary>
    Private NotInheritable Class EmailNotification
        Public Time As DateTime
        Public Motion As Single
        Public Frame As Byte()
    End Class

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim cfg As My.MySettings = GetSettings()
        ' callUpgrade is cleared right after the call, so Upgrade runs only on a start where the
        ' flag is still set.
        If cfg.callUpgrade Then
            cfg.Upgrade()
            cfg.callUpgrade = False
        End If
        trayIcon.Icon = Me.Icon
        mLayout = New WindowPositionManager(Me)
        mLayout.RestoreLayout(False)
        _loadSettings()
        If cfg.cameraAutoConnect Then Connect()
    End Sub

    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disconnect waits for the fetch thread to end before the layout is saved and the form
        ' goes away.
        Disconnect()
        mLayout.SaveLayout(False)
    End Sub

    ''' <summary>
    ''' Applies the settings that the window uses; frmSettings calls it after saving.
    ''' </summary>
    Friend Sub _loadSettings()
        Dim cfg As My.MySettings = GetSettings()
        TopMost = cfg.frmMain_OnTop
        mnuOnTop.Checked = cfg.frmMain_OnTop
        ' Settings are in seconds and Timer intervals in milliseconds: an autoScreenshotInterval
        ' of 30 gives 30000.
        tmrScreenshot.Interval = cfg.autoScreenshotInterval * 1000
        ' Screenshots run only while connected; Connect calls this method after setting
        ' mConnected, so the timer starts with the stream.
        tmrScreenshot.Enabled = mConnected AndAlso cfg.autoScreenshot
        tmrEmail.Interval = cfg.emailGroupingTime * 1000
        ' The email timer always runs; its tick returns at once while the queue is empty.
        tmrEmail.Enabled = True
        ' Dropping the reference means that when motion detection is turned on again, its first
        ' frame is not compared with one from long before.
        If Not cfg.motionDetection Then mPreviousFrame = Nothing
    End Sub

    Public Function EmailQueueCount() As Integer
        Return mEmailQueue.Count
    End Function

    Public Sub ClearEmailQueue()
        mEmailQueue.Clear()
    End Sub

    Private Sub Connect()
        ' Stopping a pending reconnect and the current fetch first keeps a single fetch thread;
        ' since StopFetch marks the stop as requested, the old thread does not call OnStreamEnded
        ' and plan yet another reconnect.
        tmrReconnect.Stop()
        mLoader.StopFetch()
        mConnected = True
        mLoader.StartFetch(AddressOf OnFetchStart, AddressOf OnStatusChanged, AddressOf OnStreamEnded)
        _loadSettings()
    End Sub

    Private Sub Disconnect()
        ' Cleared first so that a StreamEnded already queued on the UI thread does not start a
        ' reconnect.
        mConnected = False
        tmrReconnect.Stop()
        tmrScreenshot.Stop()
        ' StopFetch blocks until the fetch thread ends; this is possible on the UI thread because
        ' the loader's handlers below use BeginInvoke, which only queues work, never Invoke, which
        ' would wait for this thread.
        mLoader.StopFetch()
    End Sub

    ' The loader calls these three on its own thread; the work is handed to the UI thread.
    Private Sub OnFetchStart()
        ' Clearing the reference at each connect keeps the first new frame from being compared
        ' with the last one of the previous stream.
        BeginInvoke(New MethodInvoker(Sub() mPreviousFrame = Nothing))
    End Sub

    Private Sub OnStatusChanged(ByVal status As String)
        BeginInvoke(New MethodInvoker(Sub() lblStatus.Text = status))
    End Sub

    Private Sub OnStreamEnded()
        BeginInvoke(New MethodInvoker(AddressOf StreamEnded))
    End Sub

    Private Sub mLoader_FrameReady(ByVal sender As Object, ByVal e As ImageLoadedEventArgs) Handles mLoader.FrameReady
        ' FrameReady arrives on the fetch thread; measuring and showing happen on the UI thread,
        ' where the motion state and email queue live.
        BeginInvoke(New MethodInvoker(Sub() ShowFrame(e)))
    End Sub

    Private Sub StreamEnded()
        tmrScreenshot.Stop()
        ' Reached only when the stream ended without StopFetch. While still connected with
        ' cameraAutoReconnect set, the timer reconnects after cameraReconnectTimeout seconds (1
        ' gives 1000 ms); a failed reconnect ends here again, so it retries at that pace until the
        ' camera answers.
        If mConnected AndAlso GetSettings().cameraAutoReconnect Then
            tmrReconnect.Interval = GetSettings().cameraReconnectTimeout * 1000
            tmrReconnect.Start()
        Else
            mConnected = False
        End If
    End Sub

    Private Sub ShowFrame(ByVal e As ImageLoadedEventArgs)
        Dim cfg As My.MySettings = GetSettings()
        Dim shown As Bitmap = e.Bitmap
        If cfg.motionDetection Then
            If mPreviousFrame IsNot Nothing Then
                Dim changed As New List(Of Point)
                Dim motion As Single = MeasureMotion(mPreviousFrame, e.Bitmap, CInt(cfg.motionDetectionAccuracy), cfg.motionDetectionTolerance, changed)
                lblMotion.Text = "Motion: " & motion.ToString("0.0") & "%"
                ' Motion must exceed motionDetectionThreshold and not exceed
                ' motionDetectionTopThreshold: with 2 and 50, 2.0% and 60% are ignored while 3.0%
                ' counts.
                If motion > cfg.motionDetectionThreshold AndAlso motion <= cfg.motionDetectionTopThreshold Then
                    ' MarkPoints draws on a copy, so the reference kept below stays unmarked.
                    If cfg.motionDetectionShow Then shown = MarkPoints(e.Bitmap, changed)
                    OnMotion(motion, e.ImageData)
                End If
            End If
            ' Every frame becomes the next reference, whether or not it counted as motion, so
            ' motion is always measured against the frame just before.
            mPreviousFrame = e.Bitmap
        End If
        picFrame.Image = shown
    End Sub

    ''' <summary>
    ''' Compares two frames at accuracy x accuracy evenly spread points. A point has changed when its
    ''' brightness differs by more than (1 - tolerance); changed receives those points. Returns the
    ''' share of changed points in percent.
    ''' </summary>
    Friend Shared Function MeasureMotion(ByVal previous As Bitmap, ByVal current As Bitmap, ByVal accuracy As Integer, ByVal tolerance As Single, ByVal changed As List(Of Point)) As Single
        ' Points sit at the centres of an accuracy x accuracy grid: with 10 on 640x480 the first
        ' is (32, 24) and the last (608, 456); previous must be at least as large as current for
        ' GetPixel.
        For row As Integer = 0 To accuracy - 1
            For column As Integer = 0 To accuracy - 1
                Dim p As New Point(CInt((column + 0.5) * current.Width / accuracy), CInt((row + 0.5) * current.Height / accuracy))
                ' GetBrightness runs from 0 to 1, so a tolerance of 0.9 marks a point once its
                ' brightness moves by more than 0.1.
                If Math.Abs(current.GetPixel(p.X, p.Y).GetBrightness() - previous.GetPixel(p.X, p.Y).GetBrightness()) > 1 - tolerance Then
                    changed.Add(p)
                End If
            Next
        Next
        ' With 100 points and 3 changed this gives 3.0. An accuracy of 0 samples nothing and gives
        ' 0/0, NaN, which passes neither threshold test in ShowFrame.
        Return changed.Count * 100.0F / (accuracy * accuracy)
    End Function

    ''' <summary>
    ''' Returns a copy of the frame with the changed points marked, for showing only.
    ''' </summary>
    Private Shared Function MarkPoints(ByVal frame As Bitmap, ByVal changed As List(Of Point)) As Bitmap
        Dim marked As New Bitmap(frame)
        Using g As Graphics = Graphics.FromImage(marked)
            For Each p As Point In changed
                ' Each changed point gets a 5x5 red square centred on it.
                g.FillRectangle(Brushes.Red, p.X - 2, p.Y - 2, 5, 5)
            Next
        End Using
        Return marked
    End Function

    Private Sub OnMotion(ByVal motion As Single, ByVal frame As Byte())
        Dim cfg As My.MySettings = GetSettings()
        ' The screenshot is the camera's JPEG bytes, never the marked bitmap.
        If cfg.motionDetectionScreenshot Then TakeScreenshot(frame)
        If cfg.motionDetectionLog Then
            File.AppendAllText(Path.Combine(ScreenshotFolder(), "motion.log"), DateTime.Now.ToString(TimeFormat) & " motion " & motion.ToString("0.0") & "%" & Environment.NewLine)
        End If
        ' The queue is capped: with emailQueueMax 2 and two notifications waiting, further motion
        ' is still saved and logged but not queued.
        If cfg.emailNotify AndAlso mEmailQueue.Count < cfg.emailQueueMax Then
            mEmailQueue.Add(New EmailNotification With {.Time = DateTime.Now, .Motion = motion, .Frame = frame})
        End If
    End Sub

    ''' <summary>
    ''' The folder named by AppConstants.LookupKey under the user's Pictures folder, made when missing.
    ''' </summary>
    Friend Shared Function ScreenshotFolder() As String
        ' CreateDirectory returns the existing folder unchanged, so every caller gets a folder
        ' that exists.
        Return Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), AppConstants.LookupKey)).FullName
    End Function

    Private Shared Sub TakeScreenshot(ByVal frame As Byte())
        ' Names are the time to the millisecond in TimeFormat, which sorts in time order as plain
        ' text.
        File.WriteAllBytes(Path.Combine(ScreenshotFolder(), DateTime.Now.ToString(TimeFormat) & ".jpg"), frame)
    End Sub

    Private Sub tmrScreenshot_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScreenshot.Tick
        ' CurrentFrame stays Nothing until the loader hands on its first frame.
        If mLoader.CurrentFrame IsNot Nothing Then TakeScreenshot(mLoader.CurrentFrame)
    End Sub

    Private Sub tmrReconnect_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrReconnect.Tick
        Connect()
    End Sub

    ''' <summary>
    ''' Sends everything queued as one email. Sent notifications leave the queue; on failure they
    ''' stay for the next tick and the status line shows the error.
    ''' </summary>
    Private Async Sub tmrEmail_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrEmail.Tick
        If mSending OrElse mEmailQueue.Count = 0 Then Return
        Dim cfg As My.MySettings = GetSettings()
        ' A copy is sent, so notifications that OnMotion adds during the Await are kept: RemoveAll
        ' below drops only the sent objects, matched by reference, and the rest go into the next
        ' email.
        Dim batch As List(Of EmailNotification) = mEmailQueue.ToList()
        mSending = True
        Try
            Using message As New MailMessage(cfg.emailFrom, cfg.emailTo), client As New SmtpClient(cfg.emailSMTP, cfg.emailPort)
                ' A blank emailCC adds no copy address.
                If cfg.emailCC <> String.Empty Then message.CC.Add(cfg.emailCC)
                message.Subject = AppConstants.LookupKey & ": motion detected"
                message.Body = String.Join(Environment.NewLine, batch.Select(Function(n) n.Time.ToString(TimeFormat) & " motion " & n.Motion.ToString("0.0") & "%"))
                For Each n As EmailNotification In batch
                    message.Attachments.Add(New Attachment(New MemoryStream(n.Frame), n.Time.ToString(TimeFormat) & ".jpg", "image/jpeg"))
                Next
                client.EnableSsl = cfg.emailSSL
                ' Without a username the message goes out with no credentials.
                If cfg.emailUsername <> String.Empty Then
                    client.Credentials = New NetworkCredential(cfg.emailUsername, AppConstants.Decrypt(cfg.emailPassword, AppConstants.LookupKey))
                End If
                Await client.SendMailAsync(message)
            End Using
            ' Reached only after a successful send; on failure the whole batch stays queued for
            ' the next tick.
            mEmailQueue.RemoveAll(AddressOf batch.Contains)
        Catch ex As Exception
            lblStatus.Text = "Email not sent: " & ex.Message
        Finally
            mSending = False
        End Try
    End Sub

    Private Sub mnuConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuConnect.Click
        Connect()
    End Sub

    Private Sub mnuDisconnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuDisconnect.Click
        Disconnect()
    End Sub

    Private Sub mnuSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSettings.Click
        Dim settings As New frmSettings
        settings.ShowDialog(Me)
    End Sub

    Private Sub mnuOnTop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOnTop.Click
        GetSettings().frmMain_OnTop = Not GetSettings().frmMain_OnTop
        _loadSettings()
    End Sub

    ''' <summary>
    ''' Minimising hides the window into the tray, disconnecting first when disconnectOnMinimise is set.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Acts once per minimise: while the tray icon shows, the window is already hidden, and
        ' restoring sets the state back to Normal first.
        If WindowState <> FormWindowState.Minimized OrElse trayIcon.Visible Then Return
        Hide()
        trayIcon.Visible = True
        mReconnectOnRestore = mConnected AndAlso GetSettings().disconnectOnMinimise
        If mReconnectOnRestore Then Disconnect()
    End Sub

    Private Sub trayIcon_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles trayIcon.DoubleClick
        Show()
        WindowState = FormWindowState.Normal
        trayIcon.Visible = False
        If mReconnectOnRestore Then Connect()
    End Sub
End Class
