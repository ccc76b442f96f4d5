Namespace My

    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                SettingsAccessor.GetSettings().Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property frmMain_Left() As Integer
            Get
                Return CType(Me("frmMain_Left"),Integer)
            End Get
            Set
                Me("frmMain_Left") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property frmMain_Top() As Integer
            Get
                Return CType(Me("frmMain_Top"),Integer)
            End Get
            Set
                Me("frmMain_Top") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property frmMain_Height() As Integer
            Get
                Return CType(Me("frmMain_Height"),Integer)
            End Get
            Set
                Me("frmMain_Height") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property frmMain_Width() As Integer
            Get
                Return CType(Me("frmMain_Width"),Integer)
            End Get
            Set
                Me("frmMain_Width") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property frmMain_WindowState() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("frmMain_WindowState"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("frmMain_WindowState") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property callUpgrade() As Boolean
            Get
                Return CType(Me("callUpgrade"),Boolean)
            End Get
            Set
                Me("callUpgrade") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://yourcamera.com")>  _
        Public Property cameraURL() As String
            Get
                Return CType(Me("cameraURL"),String)
            End Get
            Set
                Me("cameraURL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("80")>  _
        Public Property cameraPort() As Integer
            Get
                Return CType(Me("cameraPort"),Integer)
            End Get
            Set
                Me("cameraPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("admin")>  _
        Public Property cameraLogin() As String
            Get
                Return CType(Me("cameraLogin"),String)
            End Get
            Set
                Me("cameraLogin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cameraPassword() As String
            Get
                Return CType(Me("cameraPassword"),String)
            End Get
            Set
                Me("cameraPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("videostream.cgi")>  _
        Public Property cameraStreamPage() As String
            Get
                Return CType(Me("cameraStreamPage"),String)
            End Get
            Set
                Me("cameraStreamPage") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property cameraTimeout() As Integer
            Get
                Return CType(Me("cameraTimeout"),Integer)
            End Get
            Set
                Me("cameraTimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property frmMain_OnTop() As Boolean
            Get
                Return CType(Me("frmMain_OnTop"),Boolean)
            End Get
            Set
                Me("frmMain_OnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property cameraReconnectTimeout() As Integer
            Get
                Return CType(Me("cameraReconnectTimeout"),Integer)
            End Get
            Set
                Me("cameraReconnectTimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cameraAutoConnect() As Boolean
            Get
                Return CType(Me("cameraAutoConnect"),Boolean)
            End Get
            Set
                Me("cameraAutoConnect") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cameraResolution() As String
            Get
                Return CType(Me("cameraResolution"),String)
            End Get
            Set
                Me("cameraResolution") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cameraFPS() As String
            Get
                Return CType(Me("cameraFPS"),String)
            End Get
            Set
                Me("cameraFPS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property disconnectOnMinimise() As Boolean
            Get
                Return CType(Me("disconnectOnMinimise"),Boolean)
            End Get
            Set
                Me("disconnectOnMinimise") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property autoScreenshot() As Boolean
            Get
                Return CType(Me("autoScreenshot"),Boolean)
            End Get
            Set
                Me("autoScreenshot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property autoScreenshotInterval() As Integer
            Get
                Return CType(Me("autoScreenshotInterval"),Integer)
            End Get
            Set
                Me("autoScreenshotInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property motionDetection() As Boolean
            Get
                Return CType(Me("motionDetection"),Boolean)
            End Get
            Set
                Me("motionDetection") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.93")>  _
        Public Property motionDetectionTolerance() As Single
            Get
                Return CType(Me("motionDetectionTolerance"),Single)
            End Get
            Set
                Me("motionDetectionTolerance") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("15")>  _
        Public Property motionDetectionAccuracy() As Single
            Get
                Return CType(Me("motionDetectionAccuracy"),Single)
            End Get
            Set
                Me("motionDetectionAccuracy") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property motionDetectionScreenshot() As Boolean
            Get
                Return CType(Me("motionDetectionScreenshot"),Boolean)
            End Get
            Set
                Me("motionDetectionScreenshot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property motionDetectionThreshold() As Single
            Get
                Return CType(Me("motionDetectionThreshold"),Single)
            End Get
            Set
                Me("motionDetectionThreshold") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property motionDetectionTopThreshold() As Single
            Get
                Return CType(Me("motionDetectionTopThreshold"),Single)
            End Get
            Set
                Me("motionDetectionTopThreshold") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property motionDetectionShow() As Boolean
            Get
                Return CType(Me("motionDetectionShow"),Boolean)
            End Get
            Set
                Me("motionDetectionShow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property motionDetectionLog() As Boolean
            Get
                Return CType(Me("motionDetectionLog"),Boolean)
            End Get
            Set
                Me("motionDetectionLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property emailNotify() As Boolean
            Get
                Return CType(Me("emailNotify"),Boolean)
            End Get
            Set
                Me("emailNotify") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailSMTP() As String
            Get
                Return CType(Me("emailSMTP"),String)
            End Get
            Set
                Me("emailSMTP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailTo() As String
            Get
                Return CType(Me("emailTo"),String)
            End Get
            Set
                Me("emailTo") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailFrom() As String
            Get
                Return CType(Me("emailFrom"),String)
            End Get
            Set
                Me("emailFrom") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailCC() As String
            Get
                Return CType(Me("emailCC"),String)
            End Get
            Set
                Me("emailCC") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property emailPort() As Integer
            Get
                Return CType(Me("emailPort"),Integer)
            End Get
            Set
                Me("emailPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property emailQueueMax() As Integer
            Get
                Return CType(Me("emailQueueMax"),Integer)
            End Get
            Set
                Me("emailQueueMax") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property emailSSL() As Boolean
            Get
                Return CType(Me("emailSSL"),Boolean)
            End Get
            Set
                Me("emailSSL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailUsername() As String
            Get
                Return CType(Me("emailUsername"),String)
            End Get
            Set
                Me("emailUsername") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emailPassword() As String
            Get
                Return CType(Me("emailPassword"),String)
            End Get
            Set
                Me("emailPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property emailGroupingTime() As Integer
            Get
                Return CType(Me("emailGroupingTime"),Integer)
            End Get
            Set
                Me("emailGroupingTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property cameraAutoReconnect() As Boolean
            Get
                Return CType(Me("cameraAutoReconnect"),Boolean)
            End Get
            Set
                Me("cameraAutoReconnect") = value
            End Set
        End Property
    End Class
End Namespace
