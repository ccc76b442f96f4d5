Imports System.Security.Cryptography
Imports JCam

<TestFixture>
Public Class SettingsTests
    ''' <summary>
    ''' Runs after every test here, so each test starts without a main window left open.
    ''' </summary>
    <TearDown>
    Public Sub CloseWindows()
        CloseMain()
    End Sub

    <Test>
    Public Sub SettingsOpenDecryptedAndSaveAndCloseWritesThemEncryptedAndReloadsTheMainWindow()
        Dim cfg = UseCamera("secret")
        Dim main = OpenMain()
        Dim settings As New frmSettings
        settings.Show()
        ' The form shows the stored camera password decrypted, while the unset email password
        ' stays empty.
        Assert.That(settings.txtCameraPassword.Text, [Is].EqualTo("secret"))
        Assert.That(settings.txtEmailPassword.Text, [Is].Empty)
        Assert.That(settings.lblEmailQueue.Text, [Is].EqualTo("0"))

        settings.txtCameraPassword.Text = "new camera secret"
        settings.numAutoScreenshotInterval.Value = 7
        settings.butSaveAndClose.PerformClick()

        ' Saving disposes the form and stores the camera password encrypted, so it decrypts back
        ' only through LookupKey.
        Assert.That(settings.IsDisposed)
        Assert.That(AppConstants.Decrypt(cfg.cameraPassword, AppConstants.LookupKey), [Is].EqualTo("new camera secret"))
        Assert.That(cfg.emailPassword, [Is].Empty)
        ' Reads every user.config under local application data. At least one must hold the
        ' encrypted value, and none may hold the plain text.
        Dim stored = Directory.GetFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "user.config", SearchOption.AllDirectories).Select(AddressOf File.ReadAllText)
        Assert.That(stored, Has.Some.Contains(cfg.cameraPassword))
        Assert.That(stored, Has.None.Contains("new camera secret"))
        ' The interval of 7 seconds reaches the main window's timer as 7000 milliseconds, which
        ' shows the main window reloaded its settings.
        Assert.That(main.tmrScreenshot.Interval, [Is].EqualTo(7000))
    End Sub

    <Test>
    Public Sub GmailDefaultsFillTheServerAndCloseWritesNothing()
        Dim cfg = UseCamera("secret")
        OpenMain()
        Dim settings As New frmSettings
        settings.Show()
        settings.TabControl1.SelectedTab = settings.TabPage6
        settings.butEmailGmail.PerformClick()
        Assert.That(settings.txtEmailSMTP.Text, [Is].EqualTo("smtp.googlemail.com"))
        Assert.That(settings.numEmailPort.Value, [Is].EqualTo(587))
        Assert.That(settings.chkEmailSSL.Checked)

        ' Close discards edits, so both the changed login and the Gmail server fill-in are left
        ' unsaved.
        settings.txtCameraLogin.Text = "someone else"
        settings.butClose.PerformClick()
        Assert.That(cfg.cameraLogin, [Is].EqualTo("admin"))
        Assert.That(cfg.emailSMTP, [Is].Empty)
    End Sub

    <Test>
    Public Sub AlwaysOnTopIsKeptByTheNextMainWindowAndItsSettings()
        UseCamera("secret")
        Dim main = OpenMain()
        main.mnuOnTop.PerformClick()
        Assert.That(main.TopMost AndAlso main.mnuOnTop.Checked)
        main.Close()

        ' The reopened main window, and a settings form opened from it, both keep the
        ' always-on-top state.
        main = OpenMain()
        Assert.That(main.TopMost AndAlso main.mnuOnTop.Checked)
        Dim settings As New frmSettings
        settings.Show()
        Assert.That(settings.TopMost)
        settings.Close()
    End Sub

    <Test>
    Public Sub PasswordsNeedTheKeyAndAnEmptyOneStaysEmpty()
        ' Round-trips a non-ASCII password with the same key, and empty input stays empty in both
        ' directions.
        Dim secret = AppConstants.Encrypt("pässword", "JCam")
        Assert.That(secret, Does.Not.Contain("pässword"))
        Assert.That(AppConstants.Decrypt(secret, "JCam"), [Is].EqualTo("pässword"))
        Assert.That(AppConstants.Encrypt("", "JCam"), [Is].Empty)
        Assert.That(AppConstants.Decrypt("", "JCam"), [Is].Empty)
        Dim withOtherKey As String = Nothing
        ' A wrong key may either throw CryptographicException, leaving the value Nothing, or
        ' return other text; both outcomes pass.
        Try
            withOtherKey = AppConstants.Decrypt(secret, "Other")
        Catch ex As CryptographicException
        End Try
        Assert.That(withOtherKey, [Is].Not.EqualTo("pässword"))
    End Sub
End Class
