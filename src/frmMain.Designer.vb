<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuCamera = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisconnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnTop = New System.Windows.Forms.ToolStripMenuItem()
        Me.stsMain = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMotion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.picFrame = New System.Windows.Forms.PictureBox()
        Me.trayIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tmrReconnect = New System.Windows.Forms.Timer(Me.components)
        Me.tmrScreenshot = New System.Windows.Forms.Timer(Me.components)
        Me.tmrEmail = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain.SuspendLayout()
        Me.stsMain.SuspendLayout()
        CType(Me.picFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCamera})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(640, 24)
        Me.mnuMain.TabIndex = 0
        '
        'mnuCamera
        '
        Me.mnuCamera.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.mnuDisconnect, Me.mnuSettings, Me.mnuOnTop})
        Me.mnuCamera.Name = "mnuCamera"
        Me.mnuCamera.Size = New System.Drawing.Size(60, 20)
        Me.mnuCamera.Text = "&Camera"
        '
        'mnuConnect
        '
        Me.mnuConnect.Name = "mnuConnect"
        Me.mnuConnect.Size = New System.Drawing.Size(152, 22)
        Me.mnuConnect.Text = "&Connect"
        '
        'mnuDisconnect
        '
        Me.mnuDisconnect.Name = "mnuDisconnect"
        Me.mnuDisconnect.Size = New System.Drawing.Size(152, 22)
        Me.mnuDisconnect.Text = "&Disconnect"
        '
        'mnuSettings
        '
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(152, 22)
        Me.mnuSettings.Text = "&Settings..."
        '
        'mnuOnTop
        '
        Me.mnuOnTop.Name = "mnuOnTop"
        Me.mnuOnTop.Size = New System.Drawing.Size(152, 22)
        Me.mnuOnTop.Text = "Always on &top"
        '
        'stsMain
        '
        Me.stsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.lblMotion})
        Me.stsMain.Location = New System.Drawing.Point(0, 502)
        Me.stsMain.Name = "stsMain"
        Me.stsMain.Size = New System.Drawing.Size(640, 22)
        Me.stsMain.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(549, 17)
        Me.lblStatus.Spring = True
        Me.lblStatus.Text = "Disconnected"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMotion
        '
        Me.lblMotion.Name = "lblMotion"
        Me.lblMotion.Size = New System.Drawing.Size(76, 17)
        '
        'picFrame
        '
        Me.picFrame.BackColor = System.Drawing.Color.Black
        Me.picFrame.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picFrame.Location = New System.Drawing.Point(0, 24)
        Me.picFrame.Name = "picFrame"
        Me.picFrame.Size = New System.Drawing.Size(640, 478)
        Me.picFrame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picFrame.TabIndex = 1
        Me.picFrame.TabStop = False
        '
        'trayIcon
        '
        Me.trayIcon.Text = "JCam"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 524)
        Me.Controls.Add(Me.picFrame)
        Me.Controls.Add(Me.stsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "JCam"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.stsMain.ResumeLayout(False)
        Me.stsMain.PerformLayout()
        CType(Me.picFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuCamera As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDisconnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOnTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents stsMain As System.Windows.Forms.StatusStrip
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblMotion As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents picFrame As System.Windows.Forms.PictureBox
    Friend WithEvents trayIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents tmrReconnect As System.Windows.Forms.Timer
    Friend WithEvents tmrScreenshot As System.Windows.Forms.Timer
    Friend WithEvents tmrEmail As System.Windows.Forms.Timer
End Class
