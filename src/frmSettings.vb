''' <summary>
''' Lets the user view and edit the application's stored settings. On load, _loadSettings copies
''' each value from the settings object returned by SettingsAccessor.GetSettings into the form's
''' controls, and _saveSettings copies them back and writes them with Save. Passwords go through
''' AppConstants.Decrypt on load and AppConstants.Encrypt on save, both with AppConstants.LookupKey,
''' so the text boxes hold the readable form. _loadSettings runs only from the Load handler and
''' _saveSettings only from the save-and-close button, which then asks frmMain to reload its
''' settings. The form also shows frmMain's email queue count and can clear that queue.
''' </summary>
Public Class frmSettings

    ''' <summary>
    ''' Fills the controls section by section and updates tmpStage before each section, so an error
    ''' message names the section that failed. Controls after the failing line keep their designer
    ''' values.
    ''' </summary>
    Private Sub _loadSettings()
        'Loads settings from the user settings config into the form
        'Declarations
        Dim tmpStage As String = String.Empty

        Try
            'Get the config
            Dim cfg As My.MySettings = SettingsAccessor.GetSettings()
            ' If GetSettings itself throws, tmpStage is still empty, so the error message then has
            ' no stage text.
            tmpStage = "loading camera settings"

            'Load simple settings
            txtCameraURL.Text = cfg.cameraURL
            numCameraPort.Value = cfg.cameraPort
            txtCameraLogin.Text = cfg.cameraLogin
            ' The stored password is kept encrypted. Decrypt must use the same key that Encrypt
            ' uses in _saveSettings, or the box will not show what was typed.
            txtCameraPassword.Text = AppConstants.Decrypt(cfg.cameraPassword, AppConstants.LookupKey)
            txtCameraVideoStream.Text = cfg.cameraStreamPage
            numCameraTimeout.Value = cfg.cameraTimeout
            numCameraReconnectTimeout.Value = cfg.cameraReconnectTimeout
            chkCameraAutoConnect.Checked = cfg.cameraAutoConnect
            chkDisconnectOnMinimise.Checked = cfg.disconnectOnMinimise
            chkAutoReconnect.Checked = cfg.cameraAutoReconnect


            'Load advanced settings
            tmpStage = "loading camera video options"
            ' Only these three stored strings are recognised. Any other value checks no radio
            ' button and leaves the designer's choice in place, so a later save may replace the
            ' unknown value.
            If cfg.cameraResolution = String.Empty Then
                radResolutionDefault.Checked = True
            ElseIf cfg.cameraResolution = "8;8" Then
                radResolution8.Checked = True
            ElseIf cfg.cameraResolution = "32;32" Then
                radResolution32.Checked = True
            End If

            tmpStage = "loading camera video FPS"
            ' Follows the same pattern as resolution: an empty string selects the maximum-rate
            ' button, and values must match exactly, so "0.01" or "5.0" selects nothing.
            If cfg.cameraFPS = String.Empty Then
                radFPSMax.Checked = True
            ElseIf cfg.cameraFPS = "20" Then
                radFPS20.Checked = True
            ElseIf cfg.cameraFPS = "15" Then
                radFPS15.Checked = True
            ElseIf cfg.cameraFPS = "10" Then
                radFPS10.Checked = True
            ElseIf cfg.cameraFPS = "5" Then
                radFPS5.Checked = True
            ElseIf cfg.cameraFPS = "3" Then
                radFPS3.Checked = True
            ElseIf cfg.cameraFPS = "2" Then
                radFPS2.Checked = True
            ElseIf cfg.cameraFPS = "1" Then
                radFPS1.Checked = True
            ElseIf cfg.cameraFPS = ".01" Then
                radFPS1e2.Checked = True
            ElseIf cfg.cameraFPS = ".001" Then
                radFPS1e3.Checked = True
            ElseIf cfg.cameraFPS = ".0001" Then
                radFPS1e4.Checked = True
            ElseIf cfg.cameraFPS = ".00001" Then
                radFPS1e5.Checked = True
            End If


            'Lets load settings for the screenshots
            tmpStage = "loading auto screenshot settings."
            chkAutoScreenshot.Checked = cfg.autoScreenshot
            numAutoScreenshotInterval.Value = cfg.autoScreenshotInterval

            'Load settings for motion detection
            tmpStage = "loading motion detection settings."
            chkMotionDetect.Checked = cfg.motionDetection
            chkMotionScreenshot.Checked = cfg.motionDetectionScreenshot
            ' Tolerance is stored as a fraction and shown as a percentage. A stored 0.25 appears
            ' as 25, and _saveSettings divides by 100 to undo this.
            numMotionTolerance.Value = cfg.motionDetectionTolerance * 100
            numMotionAccuracy.Value = cfg.motionDetectionAccuracy
            numMotionDetectionThreshold.Value = cfg.motionDetectionThreshold
            numMotionDetectionTopThresh.Value = cfg.motionDetectionTopThreshold
            chkMotionShow.Checked = cfg.motionDetectionShow
            chkMotionLog.Checked = cfg.motionDetectionLog

            'Load settings for email
            tmpStage = "loading email settings."
            ' These email values come from separate GetSettings calls rather than from cfg, while
            ' the password below reads from cfg.
            chkNotifyEmail.Checked = SettingsAccessor.GetSettings().emailNotify
            txtEmailSMTP.Text = SettingsAccessor.GetSettings().emailSMTP
            txtEmailFrom.Text = SettingsAccessor.GetSettings().emailFrom
            txtEmailTo.Text = SettingsAccessor.GetSettings().emailTo
            txtEmailCC.Text = SettingsAccessor.GetSettings().emailCC
            numEmailPort.Value = SettingsAccessor.GetSettings().emailPort
            numEmailQueueMax.Value = SettingsAccessor.GetSettings().emailQueueMax
            chkEmailSSL.Checked = SettingsAccessor.GetSettings().emailSSL
            txtEmailUserName.Text = SettingsAccessor.GetSettings().emailUsername
            txtEmailPassword.Text = AppConstants.Decrypt(cfg.emailPassword, AppConstants.LookupKey)
            numEmailGroupingTime.Value = SettingsAccessor.GetSettings().emailGroupingTime


            'Clear object memory
            cfg = Nothing
        Catch ex As Exception
            ' Only the first failure is reported, because the Try block ends there and the
            ' remaining controls are not loaded.
            MsgBox("There was an error " & tmpStage & " for a setting. The error given by the runtime is: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the controls back in the same section order as _loadSettings. The values are written
    ''' to disk only at the end, by cfg.Save, so a failure in any section skips the write.
    ''' </summary>
    Private Sub _saveSettings()
        'Saves settings to the user settings config
        'Declarations
        Dim tmpStage As String = String.Empty

        Try
            'Get the config
            Dim cfg As My.MySettings = SettingsAccessor.GetSettings()
            tmpStage = "saving camera simple settings"

            'Save simple settings
            cfg.cameraURL = txtCameraURL.Text
            ' Convert.ToInt32 rounds a Decimal to the nearest whole number, with halves going to
            ' the even number, so 2.5 becomes 2 and 3.5 becomes 4.
            cfg.cameraPort = Convert.ToInt32(numCameraPort.Value)
            cfg.cameraLogin = txtCameraLogin.Text
            cfg.cameraPassword = AppConstants.Encrypt(txtCameraPassword.Text, AppConstants.LookupKey)
            cfg.cameraStreamPage = txtCameraVideoStream.Text
            cfg.cameraTimeout = numCameraTimeout.Value
            cfg.cameraReconnectTimeout = Convert.ToInt32(numCameraReconnectTimeout.Value)
            cfg.cameraAutoConnect = chkCameraAutoConnect.Checked
            cfg.disconnectOnMinimise = chkDisconnectOnMinimise.Checked
            cfg.cameraAutoReconnect = chkAutoReconnect.Checked

            tmpStage = "saving camera advanced settings"

            'Save advanced settings
            If radResolutionDefault.Checked Then
                cfg.cameraResolution = String.Empty
            ElseIf radResolution8.Checked Then
                cfg.cameraResolution = "8;8"
            ElseIf radResolution32.Checked Then
                cfg.cameraResolution = "32;32"
            End If

            tmpStage = "saving camera video FPS"
            If radFPSMax.Checked Then
                cfg.cameraFPS = String.Empty
            ElseIf radFPS20.Checked Then
                cfg.cameraFPS = "20"
            ElseIf radFPS15.Checked Then
                cfg.cameraFPS = "15"
            ElseIf radFPS10.Checked Then
                cfg.cameraFPS = "10"
            ElseIf radFPS5.Checked Then
                cfg.cameraFPS = "5"
            ElseIf radFPS3.Checked Then
                cfg.cameraFPS = "3"
            ElseIf radFPS2.Checked Then
                cfg.cameraFPS = "2"
            ElseIf radFPS1.Checked Then
                cfg.cameraFPS = "1"
            ElseIf radFPS1e2.Checked Then
                cfg.cameraFPS = ".01"
            ElseIf radFPS1e3.Checked Then
                cfg.cameraFPS = ".001"
            ElseIf radFPS1e4.Checked Then
                cfg.cameraFPS = ".0001"
            ElseIf radFPS1e5.Checked Then
                cfg.cameraFPS = ".00001"
            End If

            tmpStage = "saving auto screenshot settings"

            'Save auto screenshot settings
            cfg.autoScreenshot = chkAutoScreenshot.Checked
            cfg.autoScreenshotInterval = Convert.ToInt32(numAutoScreenshotInterval.Value)

            tmpStage = "saving motion detection settings"

            'Save Motion detection settings
            cfg.motionDetection = chkMotionDetect.Checked
            cfg.motionDetectionScreenshot = chkMotionScreenshot.Checked
            ' Reverses the load-side scaling, so 25 in the box is stored as 0.25.
            cfg.motionDetectionTolerance = numMotionTolerance.Value / 100
            cfg.motionDetectionAccuracy = numMotionAccuracy.Value
            cfg.motionDetectionThreshold = numMotionDetectionThreshold.Value
            cfg.motionDetectionTopThreshold = numMotionDetectionTopThresh.Value
            cfg.motionDetectionShow = chkMotionShow.Checked
            cfg.motionDetectionLog = chkMotionLog.Checked

            'Save settings for email
            tmpStage = "saving email settings."
            cfg.emailNotify = chkNotifyEmail.Checked
            cfg.emailSMTP = txtEmailSMTP.Text
            cfg.emailFrom = txtEmailFrom.Text
            cfg.emailTo = txtEmailTo.Text
            cfg.emailCC = txtEmailCC.Text
            cfg.emailPort = numEmailPort.Value
            cfg.emailQueueMax = numEmailQueueMax.Value
            cfg.emailSSL = chkEmailSSL.Checked
            cfg.emailUsername = txtEmailUserName.Text
            ' Encrypted with the same key _loadSettings uses to decrypt, so the two calls must
            ' change together.
            cfg.emailPassword = AppConstants.Encrypt(txtEmailPassword.Text, AppConstants.LookupKey)
            cfg.emailGroupingTime = numEmailGroupingTime.Value

            'Save this cfg set to the drive
            tmpStage = "writing config file"
            ' Only this call persists the values. Everything assigned above stays in memory until
            ' here.
            cfg.Save()

            'Clear object memory
            cfg = Nothing
        Catch ex As Exception
            ' tmpStage names the section that failed, or reads "writing config file" if every
            ' assignment succeeded and Save threw.
            MsgBox("There was an error " & tmpStage & " for a setting. The error given by the runtime is: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    ''' <summary>
    ''' Disposes the form as soon as it closes, so a closed instance cannot be shown again. On Error
    ''' Resume Next ignores any error from Dispose.
    ''' </summary>
    Private Sub frmSettings_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        On Error Resume Next
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Loads the settings first, then shows the queue count. On Error Resume Next lets the form
    ''' open even if either step fails.
    ''' </summary>
    Private Sub frmSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        _loadSettings()

        ' The count is converted implicitly to text for the label.
        lblEmailQueue.Text = My.Forms.frmMain.EmailQueueCount()

        ' This only ever turns TopMost on. When the main window is not TopMost, this form keeps its own
        ' setting.
        If My.Forms.frmMain.TopMost Then
            Me.TopMost = True
        End If

    End Sub

    ''' <summary>
    ''' Closes without saving, so any edits in the controls are discarded.
    ''' </summary>
    Private Sub butClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClose.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub butSaveAndClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butSaveAndClose.Click
        On Error Resume Next

        ' Saving comes first so the main window reloads the new values. Because of On Error Resume
        ' Next, a failure in the reload still lets the form close.
        _saveSettings()
        'reload settings
        My.Forms.frmMain._loadSettings()
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler has no On Error Resume Next, so an exception from frmMain is not suppressed
    ''' here. The label is refreshed after clearing so it shows the new count.
    ''' </summary>
    Private Sub btnClearEmailQueue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles butClearEmailQueue.Click
        My.Forms.frmMain.ClearEmailQueue()
        lblEmailQueue.Text = My.Forms.frmMain.EmailQueueCount()
    End Sub

    ''' <summary>
    ''' Fills in only the SMTP host, port 587 and SSL. The address and login fields are left
    ''' unchanged, and nothing is stored until Save and Close is pressed.
    ''' </summary>
    Private Sub butGmailDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEmailGmail.Click
        On Error Resume Next
        txtEmailSMTP.Text = "smtp.googlemail.com"
        numEmailPort.Value = 587
        chkEmailSSL.Checked = True
    End Sub
End Class
