<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkDisconnectOnMinimise = New System.Windows.Forms.CheckBox()
        Me.chkCameraAutoConnect = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.numCameraReconnectTimeout = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numCameraTimeout = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCameraVideoStream = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCameraPassword = New System.Windows.Forms.TextBox()
        Me.txtCameraLogin = New System.Windows.Forms.TextBox()
        Me.numCameraPort = New System.Windows.Forms.NumericUpDown()
        Me.txtCameraURL = New System.Windows.Forms.TextBox()
        Me.butSaveAndClose = New System.Windows.Forms.Button()
        Me.butClose = New System.Windows.Forms.Button()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.radFPS1e5 = New System.Windows.Forms.RadioButton()
        Me.radFPS1e4 = New System.Windows.Forms.RadioButton()
        Me.radFPS1e3 = New System.Windows.Forms.RadioButton()
        Me.radFPS1e2 = New System.Windows.Forms.RadioButton()
        Me.radFPS1 = New System.Windows.Forms.RadioButton()
        Me.radFPS2 = New System.Windows.Forms.RadioButton()
        Me.radFPS3 = New System.Windows.Forms.RadioButton()
        Me.radFPS5 = New System.Windows.Forms.RadioButton()
        Me.radFPS10 = New System.Windows.Forms.RadioButton()
        Me.radFPS15 = New System.Windows.Forms.RadioButton()
        Me.radFPS20 = New System.Windows.Forms.RadioButton()
        Me.radFPSMax = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.radResolutionDefault = New System.Windows.Forms.RadioButton()
        Me.radResolution32 = New System.Windows.Forms.RadioButton()
        Me.radResolution8 = New System.Windows.Forms.RadioButton()
        Me.label12 = New System.Windows.Forms.Label()
        Me.label112 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.numAutoScreenshotInterval = New System.Windows.Forms.NumericUpDown()
        Me.chkAutoScreenshot = New System.Windows.Forms.CheckBox()
        Me.label17 = New System.Windows.Forms.Label()
        Me.chkMotionScreenshot = New System.Windows.Forms.CheckBox()
        Me.chkMotionDetect = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.label382 = New System.Windows.Forms.Label()
        Me.chkAutoReconnect = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.label342 = New System.Windows.Forms.Label()
        Me.label322 = New System.Windows.Forms.Label()
        Me.txtEmailCC = New System.Windows.Forms.TextBox()
        Me.txtEmailTo = New System.Windows.Forms.TextBox()
        Me.label332 = New System.Windows.Forms.Label()
        Me.chkNotifyEmail = New System.Windows.Forms.CheckBox()
        Me.label23 = New System.Windows.Forms.Label()
        Me.chkMotionLog = New System.Windows.Forms.CheckBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.label222 = New System.Windows.Forms.Label()
        Me.chkMotionShow = New System.Windows.Forms.CheckBox()
        Me.label21 = New System.Windows.Forms.Label()
        Me.label202 = New System.Windows.Forms.Label()
        Me.numMotionDetectionTopThresh = New System.Windows.Forms.NumericUpDown()
        Me.label192 = New System.Windows.Forms.Label()
        Me.label182 = New System.Windows.Forms.Label()
        Me.label132 = New System.Windows.Forms.Label()
        Me.numMotionDetectionThreshold = New System.Windows.Forms.NumericUpDown()
        Me.numMotionTolerance = New System.Windows.Forms.NumericUpDown()
        Me.label142 = New System.Windows.Forms.Label()
        Me.numMotionAccuracy = New System.Windows.Forms.NumericUpDown()
        Me.label152 = New System.Windows.Forms.Label()
        Me.label162 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.label372 = New System.Windows.Forms.Label()
        Me.butEmailGmail = New System.Windows.Forms.Button()
        Me.label362 = New System.Windows.Forms.Label()
        Me.numEmailGroupingTime = New System.Windows.Forms.NumericUpDown()
        Me.label352 = New System.Windows.Forms.Label()
        Me.txtEmailFrom = New System.Windows.Forms.TextBox()
        Me.label242 = New System.Windows.Forms.Label()
        Me.label252 = New System.Windows.Forms.Label()
        Me.label262 = New System.Windows.Forms.Label()
        Me.txtEmailPassword = New System.Windows.Forms.MaskedTextBox()
        Me.txtEmailUserName = New System.Windows.Forms.TextBox()
        Me.chkEmailSSL = New System.Windows.Forms.CheckBox()
        Me.lblEmailQueue = New System.Windows.Forms.Label()
        Me.label272 = New System.Windows.Forms.Label()
        Me.butClearEmailQueue = New System.Windows.Forms.Button()
        Me.label282 = New System.Windows.Forms.Label()
        Me.numEmailQueueMax = New System.Windows.Forms.NumericUpDown()
        Me.label292 = New System.Windows.Forms.Label()
        Me.label302 = New System.Windows.Forms.Label()
        Me.numEmailPort = New System.Windows.Forms.NumericUpDown()
        Me.txtEmailSMTP = New System.Windows.Forms.TextBox()
        Me.label312 = New System.Windows.Forms.Label()
        CType(Me.numCameraReconnectTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCameraTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCameraPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numAutoScreenshotInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.numMotionDetectionTopThresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMotionDetectionThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMotionTolerance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMotionAccuracy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.numEmailGroupingTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEmailQueueMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numEmailPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "URL:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Port:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Login:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password:"
        '
        'chkDisconnectOnMinimise
        '
        Me.chkDisconnectOnMinimise.AutoSize = True
        Me.chkDisconnectOnMinimise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisconnectOnMinimise.Location = New System.Drawing.Point(17, 239)
        Me.chkDisconnectOnMinimise.Name = "chkDisconnectOnMinimise"
        Me.chkDisconnectOnMinimise.Size = New System.Drawing.Size(272, 17)
        Me.chkDisconnectOnMinimise.TabIndex = 17
        Me.chkDisconnectOnMinimise.Text = "Automatically connect when the application starts:"
        Me.chkDisconnectOnMinimise.UseVisualStyleBackColor = True
        '
        'chkCameraAutoConnect
        '
        Me.chkCameraAutoConnect.AutoSize = True
        Me.chkCameraAutoConnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCameraAutoConnect.Location = New System.Drawing.Point(17, 216)
        Me.chkCameraAutoConnect.Name = "chkCameraAutoConnect"
        Me.chkCameraAutoConnect.Size = New System.Drawing.Size(131, 17)
        Me.chkCameraAutoConnect.TabIndex = 16
        Me.chkCameraAutoConnect.Text = "Automatically reconnect:"
        Me.chkCameraAutoConnect.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(282, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "seconds."
        '
        'numCameraReconnectTimeout
        '
        Me.numCameraReconnectTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCameraReconnectTimeout.Location = New System.Drawing.Point(218, 119)
        Me.numCameraReconnectTimeout.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numCameraReconnectTimeout.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numCameraReconnectTimeout.Name = "numCameraReconnectTimeout"
        Me.numCameraReconnectTimeout.Size = New System.Drawing.Size(58, 20)
        Me.numCameraReconnectTimeout.TabIndex = 13
        Me.numCameraReconnectTimeout.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 121)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(198, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Timeout before giving up connection:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(249, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "seconds."
        '
        'numCameraTimeout
        '
        Me.numCameraTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCameraTimeout.Location = New System.Drawing.Point(186, 93)
        Me.numCameraTimeout.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.numCameraTimeout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCameraTimeout.Name = "numCameraTimeout"
        Me.numCameraTimeout.Size = New System.Drawing.Size(58, 20)
        Me.numCameraTimeout.TabIndex = 3
        Me.numCameraTimeout.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(166, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Timeout before reconnect:"
        '
        'txtCameraVideoStream
        '
        Me.txtCameraVideoStream.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCameraVideoStream.Location = New System.Drawing.Point(100, 67)
        Me.txtCameraVideoStream.Name = "txtCameraVideoStream"
        Me.txtCameraVideoStream.Size = New System.Drawing.Size(236, 20)
        Me.txtCameraVideoStream.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Stream page:"
        '
        'txtCameraPassword
        '
        Me.txtCameraPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCameraPassword.Location = New System.Drawing.Point(81, 185)
        Me.txtCameraPassword.Name = "txtCameraPassword"
        Me.txtCameraPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtCameraPassword.Size = New System.Drawing.Size(255, 20)
        Me.txtCameraPassword.TabIndex = 5
        '
        'txtCameraLogin
        '
        Me.txtCameraLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCameraLogin.Location = New System.Drawing.Point(58, 159)
        Me.txtCameraLogin.Name = "txtCameraLogin"
        Me.txtCameraLogin.Size = New System.Drawing.Size(278, 20)
        Me.txtCameraLogin.TabIndex = 4
        '
        'numCameraPort
        '
        Me.numCameraPort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numCameraPort.Location = New System.Drawing.Point(52, 41)
        Me.numCameraPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numCameraPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numCameraPort.Name = "numCameraPort"
        Me.numCameraPort.Size = New System.Drawing.Size(70, 20)
        Me.numCameraPort.TabIndex = 1
        Me.numCameraPort.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'txtCameraURL
        '
        Me.txtCameraURL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCameraURL.Location = New System.Drawing.Point(52, 15)
        Me.txtCameraURL.Name = "txtCameraURL"
        Me.txtCameraURL.Size = New System.Drawing.Size(284, 20)
        Me.txtCameraURL.TabIndex = 0
        '
        'butSaveAndClose
        '
        Me.butSaveAndClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butSaveAndClose.Location = New System.Drawing.Point(181, 380)
        Me.butSaveAndClose.Name = "butSaveAndClose"
        Me.butSaveAndClose.Size = New System.Drawing.Size(106, 38)
        Me.butSaveAndClose.TabIndex = 0
        Me.butSaveAndClose.Text = "Save and close"
        Me.butSaveAndClose.UseVisualStyleBackColor = True
        '
        'butClose
        '
        Me.butClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.butClose.Location = New System.Drawing.Point(312, 380)
        Me.butClose.Name = "butClose"
        Me.butClose.Size = New System.Drawing.Size(106, 38)
        Me.butClose.TabIndex = 1
        Me.butClose.Text = "Close"
        Me.butClose.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox22.Controls.Add(Me.radFPS1e5)
        Me.GroupBox22.Controls.Add(Me.radFPS1e4)
        Me.GroupBox22.Controls.Add(Me.radFPS1e3)
        Me.GroupBox22.Controls.Add(Me.radFPS1e2)
        Me.GroupBox22.Controls.Add(Me.radFPS1)
        Me.GroupBox22.Controls.Add(Me.radFPS2)
        Me.GroupBox22.Controls.Add(Me.radFPS3)
        Me.GroupBox22.Controls.Add(Me.radFPS5)
        Me.GroupBox22.Controls.Add(Me.radFPS10)
        Me.GroupBox22.Controls.Add(Me.radFPS15)
        Me.GroupBox22.Controls.Add(Me.radFPS20)
        Me.GroupBox22.Controls.Add(Me.radFPSMax)
        Me.GroupBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox22.Location = New System.Drawing.Point(16, 15)
        Me.GroupBox22.Name = "GroupBox2"
        Me.GroupBox22.Size = New System.Drawing.Size(200, 132)
        Me.GroupBox22.TabIndex = 5
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Video Quality"
        '
        'radFPS1e5
        '
        Me.radFPS1e5.AutoSize = True
        Me.radFPS1e5.Location = New System.Drawing.Point(141, 99)
        Me.radFPS1e5.Name = "radFPS1e5"
        Me.radFPS1e5.Size = New System.Drawing.Size(45, 17)
        Me.radFPS1e5.TabIndex = 11
        Me.radFPS1e5.TabStop = True
        Me.radFPS1e5.Text = ".00001fps"
        Me.radFPS1e5.UseVisualStyleBackColor = True
        '
        'radFPS1e4
        '
        Me.radFPS1e4.AutoSize = True
        Me.radFPS1e4.Location = New System.Drawing.Point(141, 76)
        Me.radFPS1e4.Name = "radFPS1e4"
        Me.radFPS1e4.Size = New System.Drawing.Size(45, 17)
        Me.radFPS1e4.TabIndex = 10
        Me.radFPS1e4.TabStop = True
        Me.radFPS1e4.Text = ".0001fps"
        Me.radFPS1e4.UseVisualStyleBackColor = True
        '
        'radFPS1e3
        '
        Me.radFPS1e3.AutoSize = True
        Me.radFPS1e3.Location = New System.Drawing.Point(141, 53)
        Me.radFPS1e3.Name = "radFPS1e3"
        Me.radFPS1e3.Size = New System.Drawing.Size(45, 17)
        Me.radFPS1e3.TabIndex = 9
        Me.radFPS1e3.TabStop = True
        Me.radFPS1e3.Text = ".001fps"
        Me.radFPS1e3.UseVisualStyleBackColor = True
        '
        'radFPS1e2
        '
        Me.radFPS1e2.AutoSize = True
        Me.radFPS1e2.Location = New System.Drawing.Point(141, 30)
        Me.radFPS1e2.Name = "radFPS1e2"
        Me.radFPS1e2.Size = New System.Drawing.Size(45, 17)
        Me.radFPS1e2.TabIndex = 8
        Me.radFPS1e2.TabStop = True
        Me.radFPS1e2.Text = ".01fps"
        Me.radFPS1e2.UseVisualStyleBackColor = True
        '
        'radFPS1
        '
        Me.radFPS1.AutoSize = True
        Me.radFPS1.Location = New System.Drawing.Point(82, 99)
        Me.radFPS1.Name = "radFPS1"
        Me.radFPS1.Size = New System.Drawing.Size(32, 17)
        Me.radFPS1.TabIndex = 7
        Me.radFPS1.TabStop = True
        Me.radFPS1.Text = "1fps"
        Me.radFPS1.UseVisualStyleBackColor = True
        '
        'radFPS2
        '
        Me.radFPS2.AutoSize = True
        Me.radFPS2.Location = New System.Drawing.Point(82, 76)
        Me.radFPS2.Name = "radFPS2"
        Me.radFPS2.Size = New System.Drawing.Size(32, 17)
        Me.radFPS2.TabIndex = 6
        Me.radFPS2.TabStop = True
        Me.radFPS2.Text = "2fps"
        Me.radFPS2.UseVisualStyleBackColor = True
        '
        'radFPS3
        '
        Me.radFPS3.AutoSize = True
        Me.radFPS3.Location = New System.Drawing.Point(82, 53)
        Me.radFPS3.Name = "radFPS3"
        Me.radFPS3.Size = New System.Drawing.Size(32, 17)
        Me.radFPS3.TabIndex = 5
        Me.radFPS3.TabStop = True
        Me.radFPS3.Text = "3fps"
        Me.radFPS3.UseVisualStyleBackColor = True
        '
        'radFPS5
        '
        Me.radFPS5.AutoSize = True
        Me.radFPS5.Location = New System.Drawing.Point(82, 30)
        Me.radFPS5.Name = "radFPS5"
        Me.radFPS5.Size = New System.Drawing.Size(32, 17)
        Me.radFPS5.TabIndex = 4
        Me.radFPS5.TabStop = True
        Me.radFPS5.Text = "5fps"
        Me.radFPS5.UseVisualStyleBackColor = True
        '
        'radFPS10
        '
        Me.radFPS10.AutoSize = True
        Me.radFPS10.Location = New System.Drawing.Point(18, 99)
        Me.radFPS10.Name = "radFPS10"
        Me.radFPS10.Size = New System.Drawing.Size(39, 17)
        Me.radFPS10.TabIndex = 3
        Me.radFPS10.TabStop = True
        Me.radFPS10.Text = "10fps"
        Me.radFPS10.UseVisualStyleBackColor = True
        '
        'radFPS15
        '
        Me.radFPS15.AutoSize = True
        Me.radFPS15.Location = New System.Drawing.Point(18, 76)
        Me.radFPS15.Name = "radFPS15"
        Me.radFPS15.Size = New System.Drawing.Size(39, 17)
        Me.radFPS15.TabIndex = 2
        Me.radFPS15.TabStop = True
        Me.radFPS15.Text = "15fps"
        Me.radFPS15.UseVisualStyleBackColor = True
        '
        'radFPS20
        '
        Me.radFPS20.AutoSize = True
        Me.radFPS20.Location = New System.Drawing.Point(18, 53)
        Me.radFPS20.Name = "radFPS20"
        Me.radFPS20.Size = New System.Drawing.Size(39, 17)
        Me.radFPS20.TabIndex = 1
        Me.radFPS20.TabStop = True
        Me.radFPS20.Text = "20fps"
        Me.radFPS20.UseVisualStyleBackColor = True
        '
        'radFPSMax
        '
        Me.radFPSMax.AutoSize = True
        Me.radFPSMax.Location = New System.Drawing.Point(18, 30)
        Me.radFPSMax.Name = "radFPSMax"
        Me.radFPSMax.Size = New System.Drawing.Size(48, 17)
        Me.radFPSMax.TabIndex = 0
        Me.radFPSMax.TabStop = True
        Me.radFPSMax.Text = "Max"
        Me.radFPSMax.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radResolutionDefault)
        Me.GroupBox3.Controls.Add(Me.radResolution32)
        Me.GroupBox3.Controls.Add(Me.radResolution8)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(222, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(141, 132)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Video resolution"
        '
        'radResolutionDefault
        '
        Me.radResolutionDefault.AutoSize = True
        Me.radResolutionDefault.Location = New System.Drawing.Point(19, 30)
        Me.radResolutionDefault.Name = "radResolutionDefault"
        Me.radResolutionDefault.Size = New System.Drawing.Size(66, 17)
        Me.radResolutionDefault.TabIndex = 2
        Me.radResolutionDefault.TabStop = True
        Me.radResolutionDefault.Text = "Default"
        Me.radResolutionDefault.UseVisualStyleBackColor = True
        '
        'radResolution32
        '
        Me.radResolution32.AutoSize = True
        Me.radResolution32.Location = New System.Drawing.Point(19, 76)
        Me.radResolution32.Name = "radResolution32"
        Me.radResolution32.Size = New System.Drawing.Size(73, 17)
        Me.radResolution32.TabIndex = 1
        Me.radResolution32.TabStop = True
        Me.radResolution32.Text = "32x32 Pixels"
        Me.radResolution32.UseVisualStyleBackColor = True
        '
        'radResolution8
        '
        Me.radResolution8.AutoSize = True
        Me.radResolution8.Location = New System.Drawing.Point(19, 53)
        Me.radResolution8.Name = "radResolution8"
        Me.radResolution8.Size = New System.Drawing.Size(73, 17)
        Me.radResolution8.TabIndex = 0
        Me.radResolution8.TabStop = True
        Me.radResolution8.Text = "8x8 Pixels"
        Me.radResolution8.UseVisualStyleBackColor = True
        '
        'label12
        '
        Me.label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label12.Location = New System.Drawing.Point(12, 68)
        Me.label12.Name = "Label12"
        Me.label12.Size = New System.Drawing.Size(481, 37)
        Me.label12.TabIndex = 7
        Me.label12.Text = "Disconnect from the stream when programme minimises in the systray. Leave this di" & _
    "sabled to keep your view when the programme is in the systray."
        '
        'label112
        '
        Me.label112.AutoSize = True
        Me.label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label112.Location = New System.Drawing.Point(154, 43)
        Me.label112.Name = "Label11"
        Me.label112.Size = New System.Drawing.Size(62, 13)
        Me.label112.TabIndex = 3
        Me.label112.Text = "screenshot."
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label10.Location = New System.Drawing.Point(38, 43)
        Me.label10.Name = "Label10"
        Me.label10.Size = New System.Drawing.Size(38, 13)
        Me.label10.TabIndex = 2
        Me.label10.Text = "Every"
        '
        'numAutoScreenshotInterval
        '
        Me.numAutoScreenshotInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numAutoScreenshotInterval.Location = New System.Drawing.Point(82, 41)
        Me.numAutoScreenshotInterval.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.numAutoScreenshotInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numAutoScreenshotInterval.Name = "numAutoScreenshotInterval"
        Me.numAutoScreenshotInterval.Size = New System.Drawing.Size(66, 20)
        Me.numAutoScreenshotInterval.TabIndex = 1
        Me.numAutoScreenshotInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'chkAutoScreenshot
        '
        Me.chkAutoScreenshot.AutoSize = True
        Me.chkAutoScreenshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoScreenshot.Location = New System.Drawing.Point(15, 18)
        Me.chkAutoScreenshot.Name = "chkAutoScreenshot"
        Me.chkAutoScreenshot.Size = New System.Drawing.Size(206, 17)
        Me.chkAutoScreenshot.TabIndex = 0
        Me.chkAutoScreenshot.Text = "Automatically take screenshots:"
        Me.chkAutoScreenshot.UseVisualStyleBackColor = True
        '
        'label17
        '
        Me.label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label17.Location = New System.Drawing.Point(26, 120)
        Me.label17.Name = "Label17"
        Me.label17.Size = New System.Drawing.Size(524, 34)
        Me.label17.TabIndex = 19
        Me.label17.Text = "Disconnect from the stream when programme minimises in the systray. Leave this di" & _
    "sabled to keep your view when the programme is in the systray."
        '
        'chkMotionScreenshot
        '
        Me.chkMotionScreenshot.AutoSize = True
        Me.chkMotionScreenshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMotionScreenshot.Location = New System.Drawing.Point(15, 101)
        Me.chkMotionScreenshot.Name = "chkMotionScreenshot"
        Me.chkMotionScreenshot.Size = New System.Drawing.Size(338, 17)
        Me.chkMotionScreenshot.TabIndex = 18
        Me.chkMotionScreenshot.Text = "Automatically take screenshots when motion has been detected:"
        Me.chkMotionScreenshot.UseVisualStyleBackColor = True
        '
        'chkMotionDetect
        '
        Me.chkMotionDetect.AutoSize = True
        Me.chkMotionDetect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMotionDetect.Location = New System.Drawing.Point(15, 18)
        Me.chkMotionDetect.Name = "chkMotionDetect"
        Me.chkMotionDetect.Size = New System.Drawing.Size(105, 17)
        Me.chkMotionDetect.TabIndex = 17
        Me.chkMotionDetect.Text = "Enable motion:"
        Me.chkMotionDetect.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(575, 362)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.label382)
        Me.TabPage1.Controls.Add(Me.chkAutoReconnect)
        Me.TabPage1.Controls.Add(Me.chkDisconnectOnMinimise)
        Me.TabPage1.Controls.Add(Me.txtCameraURL)
        Me.TabPage1.Controls.Add(Me.chkCameraAutoConnect)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.numCameraReconnectTimeout)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.numCameraPort)
        Me.TabPage1.Controls.Add(Me.numCameraTimeout)
        Me.TabPage1.Controls.Add(Me.txtCameraLogin)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.txtCameraPassword)
        Me.TabPage1.Controls.Add(Me.txtCameraVideoStream)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(567, 336)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Connection settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'label382
        '
        Me.label382.Location = New System.Drawing.Point(36, 282)
        Me.label382.Name = "Label38"
        Me.label382.Size = New System.Drawing.Size(509, 51)
        Me.label382.TabIndex = 19
        Me.label382.Text = resources.GetString("Label38.Text")
        '
        'chkAutoReconnect
        '
        Me.chkAutoReconnect.AutoSize = True
        Me.chkAutoReconnect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoReconnect.Location = New System.Drawing.Point(17, 262)
        Me.chkAutoReconnect.Name = "chkAutoReconnect"
        Me.chkAutoReconnect.Size = New System.Drawing.Size(210, 17)
        Me.chkAutoReconnect.TabIndex = 18
        Me.chkAutoReconnect.Text = "Display motion detection but don't save:"
        Me.chkAutoReconnect.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox22)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(567, 336)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Video settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.label12)
        Me.TabPage3.Controls.Add(Me.chkAutoScreenshot)
        Me.TabPage3.Controls.Add(Me.label112)
        Me.TabPage3.Controls.Add(Me.numAutoScreenshotInterval)
        Me.TabPage3.Controls.Add(Me.label10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(567, 336)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Screenshot settings"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.label342)
        Me.TabPage4.Controls.Add(Me.label322)
        Me.TabPage4.Controls.Add(Me.txtEmailCC)
        Me.TabPage4.Controls.Add(Me.txtEmailTo)
        Me.TabPage4.Controls.Add(Me.label332)
        Me.TabPage4.Controls.Add(Me.chkNotifyEmail)
        Me.TabPage4.Controls.Add(Me.label23)
        Me.TabPage4.Controls.Add(Me.chkMotionLog)
        Me.TabPage4.Controls.Add(Me.chkMotionScreenshot)
        Me.TabPage4.Controls.Add(Me.label17)
        Me.TabPage4.Controls.Add(Me.chkMotionDetect)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(567, 336)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Automatic screenshots"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'label342
        '
        Me.label342.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label342.Location = New System.Drawing.Point(26, 194)
        Me.label342.Name = "Label34"
        Me.label342.Size = New System.Drawing.Size(524, 56)
        Me.label342.TabIndex = 53
        Me.label342.Text = resources.GetString("Label34.Text")
        '
        'label322
        '
        Me.label322.AutoSize = True
        Me.label322.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label322.Location = New System.Drawing.Point(26, 282)
        Me.label322.Name = "Label32"
        Me.label322.Size = New System.Drawing.Size(75, 13)
        Me.label322.TabIndex = 52
        Me.label322.Text = "Folder format:"
        '
        'txtEmailCC
        '
        Me.txtEmailCC.Location = New System.Drawing.Point(116, 279)
        Me.txtEmailCC.Name = "txtEmailCC"
        Me.txtEmailCC.Size = New System.Drawing.Size(278, 20)
        Me.txtEmailCC.TabIndex = 50
        '
        'txtEmailTo
        '
        Me.txtEmailTo.Location = New System.Drawing.Point(116, 253)
        Me.txtEmailTo.Name = "txtEmailTo"
        Me.txtEmailTo.Size = New System.Drawing.Size(278, 20)
        Me.txtEmailTo.TabIndex = 49
        '
        'label332
        '
        Me.label332.AutoSize = True
        Me.label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label332.Location = New System.Drawing.Point(26, 256)
        Me.label332.Name = "Label33"
        Me.label332.Size = New System.Drawing.Size(74, 13)
        Me.label332.TabIndex = 51
        Me.label332.Text = "File format:"
        '
        'chkNotifyEmail
        '
        Me.chkNotifyEmail.AutoSize = True
        Me.chkNotifyEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotifyEmail.Location = New System.Drawing.Point(15, 170)
        Me.chkNotifyEmail.Name = "chkNotifyEmail"
        Me.chkNotifyEmail.Size = New System.Drawing.Size(221, 17)
        Me.chkNotifyEmail.TabIndex = 48
        Me.chkNotifyEmail.Text = "Use custom auto screenshot folder:"
        Me.chkNotifyEmail.UseVisualStyleBackColor = True
        '
        'label23
        '
        Me.label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label23.Location = New System.Drawing.Point(119, 59)
        Me.label23.Name = "Label23"
        Me.label23.Size = New System.Drawing.Size(431, 39)
        Me.label23.TabIndex = 29
        Me.label23.Text = "If this setting is disabled the application will choose a custom, time-proof filen" & _
    "ame for each file."
        '
        'chkMotionLog
        '
        Me.chkMotionLog.AutoSize = True
        Me.chkMotionLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMotionLog.Location = New System.Drawing.Point(15, 58)
        Me.chkMotionLog.Name = "chkMotionLog"
        Me.chkMotionLog.Size = New System.Drawing.Size(88, 17)
        Me.chkMotionLog.TabIndex = 28
        Me.chkMotionLog.Text = "Custom file:"
        Me.chkMotionLog.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.label222)
        Me.TabPage5.Controls.Add(Me.chkMotionShow)
        Me.TabPage5.Controls.Add(Me.label21)
        Me.TabPage5.Controls.Add(Me.label202)
        Me.TabPage5.Controls.Add(Me.numMotionDetectionTopThresh)
        Me.TabPage5.Controls.Add(Me.label192)
        Me.TabPage5.Controls.Add(Me.label182)
        Me.TabPage5.Controls.Add(Me.label132)
        Me.TabPage5.Controls.Add(Me.numMotionDetectionThreshold)
        Me.TabPage5.Controls.Add(Me.numMotionTolerance)
        Me.TabPage5.Controls.Add(Me.label142)
        Me.TabPage5.Controls.Add(Me.numMotionAccuracy)
        Me.TabPage5.Controls.Add(Me.label152)
        Me.TabPage5.Controls.Add(Me.label162)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(567, 336)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Motion detection"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'label222
        '
        Me.label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label222.Location = New System.Drawing.Point(121, 244)
        Me.label222.Name = "Label22"
        Me.label222.Size = New System.Drawing.Size(431, 52)
        Me.label222.TabIndex = 39
        Me.label222.Text = resources.GetString("Label22.Text")
        '
        'chkMotionShow
        '
        Me.chkMotionShow.AutoSize = True
        Me.chkMotionShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMotionShow.Location = New System.Drawing.Point(17, 244)
        Me.chkMotionShow.Name = "chkMotionShow"
        Me.chkMotionShow.Size = New System.Drawing.Size(98, 17)
        Me.chkMotionShow.TabIndex = 38
        Me.chkMotionShow.Text = "Display motion detection but don't save:"
        Me.chkMotionShow.UseVisualStyleBackColor = True
        '
        'label21
        '
        Me.label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label21.Location = New System.Drawing.Point(159, 112)
        Me.label21.Name = "Label21"
        Me.label21.Size = New System.Drawing.Size(393, 43)
        Me.label21.TabIndex = 37
        Me.label21.Text = "If this field is not 0 the application will wait this amount of seconds before in" & _
    "dividual emails in the queue before sending them. It will send multiple emails in" & _
    " this time period as one email."
        '
        'label202
        '
        Me.label202.AutoSize = True
        Me.label202.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label202.Location = New System.Drawing.Point(14, 104)
        Me.label202.Name = "Label20"
        Me.label202.Size = New System.Drawing.Size(63, 26)
        Me.label202.TabIndex = 36
        Me.label202.Text = "Maximum threshold:"
        '
        'numMotionDetectionTopThresh
        '
        Me.numMotionDetectionTopThresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMotionDetectionTopThresh.Location = New System.Drawing.Point(83, 110)
        Me.numMotionDetectionTopThresh.Name = "numMotionDetectionTopThresh"
        Me.numMotionDetectionTopThresh.Size = New System.Drawing.Size(70, 20)
        Me.numMotionDetectionTopThresh.TabIndex = 35
        Me.numMotionDetectionTopThresh.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'label192
        '
        Me.label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label192.Location = New System.Drawing.Point(159, 66)
        Me.label192.Name = "Label19"
        Me.label192.Size = New System.Drawing.Size(393, 32)
        Me.label192.TabIndex = 34
        Me.label192.Text = "Use this setting if you want motion to be detected on some parts of the screen bu" & _
    "t not others. Set it to 100 for maximum sensitivity, or 0 for minimal sensitivit" & _
    "y."
        '
        'label182
        '
        Me.label182.AutoSize = True
        Me.label182.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label182.Location = New System.Drawing.Point(14, 54)
        Me.label182.Name = "Label18"
        Me.label182.Size = New System.Drawing.Size(63, 26)
        Me.label182.TabIndex = 33
        Me.label182.Text = "Top threshold:"
        '
        'label132
        '
        Me.label132.AutoSize = True
        Me.label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label132.Location = New System.Drawing.Point(13, 20)
        Me.label132.Name = "Label13"
        Me.label132.Size = New System.Drawing.Size(64, 13)
        Me.label132.TabIndex = 26
        Me.label132.Text = "Threshold:"
        '
        'numMotionDetectionThreshold
        '
        Me.numMotionDetectionThreshold.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMotionDetectionThreshold.Location = New System.Drawing.Point(83, 64)
        Me.numMotionDetectionThreshold.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numMotionDetectionThreshold.Name = "numMotionDetectionThreshold"
        Me.numMotionDetectionThreshold.Size = New System.Drawing.Size(70, 20)
        Me.numMotionDetectionThreshold.TabIndex = 32
        '
        'numMotionTolerance
        '
        Me.numMotionTolerance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMotionTolerance.Location = New System.Drawing.Point(83, 18)
        Me.numMotionTolerance.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.numMotionTolerance.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMotionTolerance.Name = "numMotionTolerance"
        Me.numMotionTolerance.Size = New System.Drawing.Size(70, 20)
        Me.numMotionTolerance.TabIndex = 27
        Me.numMotionTolerance.Value = New Decimal(New Integer() {93, 0, 0, 0})
        '
        'label142
        '
        Me.label142.AutoSize = True
        Me.label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label142.Location = New System.Drawing.Point(13, 170)
        Me.label142.Name = "Label14"
        Me.label142.Size = New System.Drawing.Size(60, 13)
        Me.label142.TabIndex = 28
        Me.label142.Text = "Accuracy:"
        '
        'numMotionAccuracy
        '
        Me.numMotionAccuracy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numMotionAccuracy.Location = New System.Drawing.Point(83, 168)
        Me.numMotionAccuracy.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numMotionAccuracy.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numMotionAccuracy.Name = "numMotionAccuracy"
        Me.numMotionAccuracy.Size = New System.Drawing.Size(70, 20)
        Me.numMotionAccuracy.TabIndex = 29
        Me.numMotionAccuracy.Value = New Decimal(New Integer() {15, 0, 0, 0})
        '
        'label152
        '
        Me.label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label152.Location = New System.Drawing.Point(159, 20)
        Me.label152.Name = "Label15"
        Me.label152.Size = New System.Drawing.Size(393, 31)
        Me.label152.TabIndex = 30
        Me.label152.Text = "Use this advanced setting if you find Jcam captures too many non-motion frames. T" & _
    "he higher this setting, the more accurate the aquired image will be."
        '
        'label162
        '
        Me.label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label162.Location = New System.Drawing.Point(159, 170)
        Me.label162.Name = "Label16"
        Me.label162.Size = New System.Drawing.Size(393, 53)
        Me.label162.TabIndex = 31
        Me.label162.Text = resources.GetString("Label16.Text")
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.label372)
        Me.TabPage6.Controls.Add(Me.butEmailGmail)
        Me.TabPage6.Controls.Add(Me.label362)
        Me.TabPage6.Controls.Add(Me.numEmailGroupingTime)
        Me.TabPage6.Controls.Add(Me.label352)
        Me.TabPage6.Controls.Add(Me.txtEmailFrom)
        Me.TabPage6.Controls.Add(Me.label242)
        Me.TabPage6.Controls.Add(Me.label252)
        Me.TabPage6.Controls.Add(Me.label262)
        Me.TabPage6.Controls.Add(Me.txtEmailPassword)
        Me.TabPage6.Controls.Add(Me.txtEmailUserName)
        Me.TabPage6.Controls.Add(Me.chkEmailSSL)
        Me.TabPage6.Controls.Add(Me.lblEmailQueue)
        Me.TabPage6.Controls.Add(Me.label272)
        Me.TabPage6.Controls.Add(Me.butClearEmailQueue)
        Me.TabPage6.Controls.Add(Me.label282)
        Me.TabPage6.Controls.Add(Me.numEmailQueueMax)
        Me.TabPage6.Controls.Add(Me.label292)
        Me.TabPage6.Controls.Add(Me.label302)
        Me.TabPage6.Controls.Add(Me.numEmailPort)
        Me.TabPage6.Controls.Add(Me.txtEmailSMTP)
        Me.TabPage6.Controls.Add(Me.label312)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(567, 336)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Email notifications"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'label372
        '
        Me.label372.Location = New System.Drawing.Point(367, 91)
        Me.label372.Name = "Label37"
        Me.label372.Size = New System.Drawing.Size(181, 42)
        Me.label372.TabIndex = 78
        Me.label372.Text = "Please note: Some email servers do not support outputting as FROM another address" & _
    ", so the FROM address may be disregarded."
        Me.label372.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'butEmailGmail
        '
        Me.butEmailGmail.Location = New System.Drawing.Point(441, 60)
        Me.butEmailGmail.Name = "butEmailGmail"
        Me.butEmailGmail.Size = New System.Drawing.Size(107, 28)
        Me.butEmailGmail.TabIndex = 77
        Me.butEmailGmail.Text = "Gmail default settings"
        Me.butEmailGmail.UseVisualStyleBackColor = True
        '
        'label362
        '
        Me.label362.Location = New System.Drawing.Point(15, 261)
        Me.label362.Name = "Label36"
        Me.label362.Size = New System.Drawing.Size(533, 42)
        Me.label362.TabIndex = 76
        Me.label362.Text = "WARNING: By using this feature you could fill your inbox with more junk email tha" & _
    "n you bargained for. Only use this feature for short periods of time."
        '
        'numEmailGroupingTime
        '
        Me.numEmailGroupingTime.Location = New System.Drawing.Point(184, 238)
        Me.numEmailGroupingTime.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numEmailGroupingTime.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEmailGroupingTime.Name = "numEmailGroupingTime"
        Me.numEmailGroupingTime.Size = New System.Drawing.Size(68, 20)
        Me.numEmailGroupingTime.TabIndex = 74
        Me.numEmailGroupingTime.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'label352
        '
        Me.label352.AutoSize = True
        Me.label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label352.Location = New System.Drawing.Point(15, 240)
        Me.label352.Name = "Label35"
        Me.label352.Size = New System.Drawing.Size(163, 13)
        Me.label352.TabIndex = 75
        Me.label352.Text = "Email grouping (seconds):"
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Location = New System.Drawing.Point(112, 94)
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(237, 20)
        Me.txtEmailFrom.TabIndex = 62
        '
        'label242
        '
        Me.label242.AutoSize = True
        Me.label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label242.Location = New System.Drawing.Point(15, 97)
        Me.label242.Name = "Label24"
        Me.label242.Size = New System.Drawing.Size(93, 13)
        Me.label242.TabIndex = 73
        Me.label242.Text = "Email from address:"
        '
        'label252
        '
        Me.label252.AutoSize = True
        Me.label252.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label252.Location = New System.Drawing.Point(15, 71)
        Me.label252.Name = "Label25"
        Me.label252.Size = New System.Drawing.Size(65, 13)
        Me.label252.TabIndex = 72
        Me.label252.Text = "Smtp server:"
        '
        'label262
        '
        Me.label262.AutoSize = True
        Me.label262.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label262.Location = New System.Drawing.Point(15, 45)
        Me.label262.Name = "Label26"
        Me.label262.Size = New System.Drawing.Size(67, 13)
        Me.label262.TabIndex = 71
        Me.label262.Text = "SMTP port:"
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.Location = New System.Drawing.Point(112, 68)
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEmailPassword.Size = New System.Drawing.Size(237, 20)
        Me.txtEmailPassword.TabIndex = 61
        '
        'txtEmailUserName
        '
        Me.txtEmailUserName.Location = New System.Drawing.Point(112, 42)
        Me.txtEmailUserName.Name = "txtEmailUserName"
        Me.txtEmailUserName.Size = New System.Drawing.Size(237, 20)
        Me.txtEmailUserName.TabIndex = 59
        '
        'chkEmailSSL
        '
        Me.chkEmailSSL.AutoSize = True
        Me.chkEmailSSL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmailSSL.Location = New System.Drawing.Point(357, 41)
        Me.chkEmailSSL.Name = "chkEmailSSL"
        Me.chkEmailSSL.Size = New System.Drawing.Size(92, 17)
        Me.chkEmailSSL.TabIndex = 60
        Me.chkEmailSSL.Text = "Use SSL/TLS"
        Me.chkEmailSSL.UseVisualStyleBackColor = True
        '
        'lblEmailQueue
        '
        Me.lblEmailQueue.AutoSize = True
        Me.lblEmailQueue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailQueue.Location = New System.Drawing.Point(364, 196)
        Me.lblEmailQueue.Name = "lblEmailQueue"
        Me.lblEmailQueue.Size = New System.Drawing.Size(13, 13)
        Me.lblEmailQueue.TabIndex = 65
        Me.lblEmailQueue.Text = "0"
        '
        'label272
        '
        Me.label272.AutoSize = True
        Me.label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label272.Location = New System.Drawing.Point(147, 196)
        Me.label272.Name = "Label27"
        Me.label272.Size = New System.Drawing.Size(211, 13)
        Me.label272.TabIndex = 70
        Me.label272.Text = "Emails left in queue and will be deleted:"
        '
        'butClearEmailQueue
        '
        Me.butClearEmailQueue.Location = New System.Drawing.Point(18, 191)
        Me.butClearEmailQueue.Name = "butClearEmailQueue"
        Me.butClearEmailQueue.Size = New System.Drawing.Size(123, 24)
        Me.butClearEmailQueue.TabIndex = 64
        Me.butClearEmailQueue.Text = "Clear email queue"
        Me.butClearEmailQueue.UseVisualStyleBackColor = True
        '
        'label282
        '
        Me.label282.Location = New System.Drawing.Point(15, 154)
        Me.label282.Name = "Label28"
        Me.label282.Size = New System.Drawing.Size(533, 42)
        Me.label282.TabIndex = 69
        Me.label282.Text = resources.GetString("Label28.Text")
        '
        'numEmailQueueMax
        '
        Me.numEmailQueueMax.Location = New System.Drawing.Point(286, 131)
        Me.numEmailQueueMax.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.numEmailQueueMax.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEmailQueueMax.Name = "numEmailQueueMax"
        Me.numEmailQueueMax.Size = New System.Drawing.Size(68, 20)
        Me.numEmailQueueMax.TabIndex = 63
        Me.numEmailQueueMax.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'label292
        '
        Me.label292.AutoSize = True
        Me.label292.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label292.Location = New System.Drawing.Point(15, 133)
        Me.label292.Name = "Label29"
        Me.label292.Size = New System.Drawing.Size(265, 13)
        Me.label292.TabIndex = 68
        Me.label292.Text = "Maximum amount of emails that can be queued at once:"
        '
        'label302
        '
        Me.label302.AutoSize = True
        Me.label302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label302.Location = New System.Drawing.Point(354, 18)
        Me.label302.Name = "Label30"
        Me.label302.Size = New System.Drawing.Size(34, 13)
        Me.label302.TabIndex = 58
        Me.label302.Text = "Port:"
        '
        'numEmailPort
        '
        Me.numEmailPort.Location = New System.Drawing.Point(394, 15)
        Me.numEmailPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.numEmailPort.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numEmailPort.Name = "numEmailPort"
        Me.numEmailPort.Size = New System.Drawing.Size(68, 20)
        Me.numEmailPort.TabIndex = 67
        Me.numEmailPort.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'txtEmailSMTP
        '
        Me.txtEmailSMTP.Location = New System.Drawing.Point(112, 15)
        Me.txtEmailSMTP.Name = "txtEmailSMTP"
        Me.txtEmailSMTP.Size = New System.Drawing.Size(237, 20)
        Me.txtEmailSMTP.TabIndex = 57
        '
        'label312
        '
        Me.label312.AutoSize = True
        Me.label312.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label312.Location = New System.Drawing.Point(15, 18)
        Me.label312.Name = "Label31"
        Me.label312.Size = New System.Drawing.Size(84, 13)
        Me.label312.TabIndex = 66
        Me.label312.Text = "Mail server host:"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.butSaveAndClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.butClose
        Me.ClientSize = New System.Drawing.Size(599, 426)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.butClose)
        Me.Controls.Add(Me.butSaveAndClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "JCam settings"
        CType(Me.numCameraReconnectTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCameraTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCameraPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numAutoScreenshotInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.numMotionDetectionTopThresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMotionDetectionThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMotionTolerance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMotionAccuracy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.numEmailGroupingTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEmailQueueMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numEmailPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCameraPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtCameraLogin As System.Windows.Forms.TextBox
    Friend WithEvents numCameraPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtCameraURL As System.Windows.Forms.TextBox
    Friend WithEvents butSaveAndClose As System.Windows.Forms.Button
    Friend WithEvents butClose As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numCameraTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtCameraVideoStream As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents numCameraReconnectTimeout As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkCameraAutoConnect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radResolutionDefault As System.Windows.Forms.RadioButton
    Friend WithEvents radResolution32 As System.Windows.Forms.RadioButton
    Friend WithEvents radResolution8 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS1e5 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS1e4 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS1e3 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS1e2 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS1 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS2 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS3 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS5 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS10 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS15 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPS20 As System.Windows.Forms.RadioButton
    Friend WithEvents radFPSMax As System.Windows.Forms.RadioButton
    Friend WithEvents chkDisconnectOnMinimise As System.Windows.Forms.CheckBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents label112 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents numAutoScreenshotInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkAutoScreenshot As System.Windows.Forms.CheckBox
    Friend WithEvents chkMotionDetect As System.Windows.Forms.CheckBox
    Friend WithEvents chkMotionScreenshot As System.Windows.Forms.CheckBox
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents label23 As System.Windows.Forms.Label
    Friend WithEvents chkMotionLog As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents label21 As System.Windows.Forms.Label
    Friend WithEvents label202 As System.Windows.Forms.Label
    Friend WithEvents numMotionDetectionTopThresh As System.Windows.Forms.NumericUpDown
    Friend WithEvents label192 As System.Windows.Forms.Label
    Friend WithEvents label182 As System.Windows.Forms.Label
    Friend WithEvents label132 As System.Windows.Forms.Label
    Friend WithEvents numMotionDetectionThreshold As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMotionTolerance As System.Windows.Forms.NumericUpDown
    Friend WithEvents label142 As System.Windows.Forms.Label
    Friend WithEvents numMotionAccuracy As System.Windows.Forms.NumericUpDown
    Friend WithEvents label152 As System.Windows.Forms.Label
    Friend WithEvents label162 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents txtEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents label242 As System.Windows.Forms.Label
    Friend WithEvents label252 As System.Windows.Forms.Label
    Friend WithEvents label262 As System.Windows.Forms.Label
    Friend WithEvents txtEmailPassword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtEmailUserName As System.Windows.Forms.TextBox
    Friend WithEvents chkEmailSSL As System.Windows.Forms.CheckBox
    Friend WithEvents lblEmailQueue As System.Windows.Forms.Label
    Friend WithEvents label272 As System.Windows.Forms.Label
    Friend WithEvents butClearEmailQueue As System.Windows.Forms.Button
    Friend WithEvents label282 As System.Windows.Forms.Label
    Friend WithEvents numEmailQueueMax As System.Windows.Forms.NumericUpDown
    Friend WithEvents label292 As System.Windows.Forms.Label
    Friend WithEvents label302 As System.Windows.Forms.Label
    Friend WithEvents numEmailPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtEmailSMTP As System.Windows.Forms.TextBox
    Friend WithEvents label312 As System.Windows.Forms.Label
    Friend WithEvents label342 As System.Windows.Forms.Label
    Friend WithEvents label322 As System.Windows.Forms.Label
    Friend WithEvents txtEmailCC As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents label332 As System.Windows.Forms.Label
    Friend WithEvents chkNotifyEmail As System.Windows.Forms.CheckBox
    Friend WithEvents label362 As System.Windows.Forms.Label
    Friend WithEvents numEmailGroupingTime As System.Windows.Forms.NumericUpDown
    Friend WithEvents label352 As System.Windows.Forms.Label
    Friend WithEvents label222 As System.Windows.Forms.Label
    Friend WithEvents chkMotionShow As System.Windows.Forms.CheckBox
    Friend WithEvents label372 As System.Windows.Forms.Label
    Friend WithEvents butEmailGmail As System.Windows.Forms.Button
    Friend WithEvents chkAutoReconnect As System.Windows.Forms.CheckBox
    Friend WithEvents label382 As System.Windows.Forms.Label
End Class
