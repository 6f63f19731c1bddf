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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))        
        Me.mnuApp = New System.Windows.Forms.MenuStrip()
        Me.mnuAppFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAppFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAppHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpRemote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAppHelpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.fraSendReceive = New OBVOTIX.OBVOTIXGroupBox()
        Me.optFunction_0 = New OBVOTIX.OBVOTIXRadioButton(Me.components)
        Me.optFunction_1 = New OBVOTIX.OBVOTIXRadioButton(Me.components)
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.Signon = New OBVOTIX.OBVOTIXSignonScreen()
        Me.mnuApp.SuspendLayout()
        Me.fraSendReceive.SuspendLayout()
        Me.SuspendLayout()        
        '
        'mnuApp
        '
        Me.mnuApp.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.mnuApp.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.mnuApp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAppFile, Me.mnuAppHelp})
        Me.mnuApp.Location = New System.Drawing.Point(0, 0)
        Me.mnuApp.Name = "mnuApp"
        Me.mnuApp.Size = New System.Drawing.Size(726, 33)
        Me.mnuApp.TabIndex = 0
        Me.mnuApp.Text = "mnuApp"        
        '
        'mnuAppFile
        '
        Me.mnuAppFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAppFileExit})
        Me.mnuAppFile.Name = "mnuAppFile"
        Me.mnuAppFile.Size = New System.Drawing.Size(54, 29)
        Me.mnuAppFile.Text = "&File"        
        '
        'mnuAppFileExit
        '
        Me.mnuAppFileExit.Name = "mnuAppFileExit"
        Me.mnuAppFileExit.Size = New System.Drawing.Size(270, 34)
        Me.mnuAppFileExit.Text = "E&xit"        
        '
        'mnuAppHelp
        '
        Me.mnuAppHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpRemote, Me.mnuAppHelpAbout})
        Me.mnuAppHelp.Name = "mnuAppHelp"
        Me.mnuAppHelp.Size = New System.Drawing.Size(65, 29)
        Me.mnuAppHelp.Text = "&Help"        
        '
        'mnuHelpRemote
        '
        Me.mnuHelpRemote.Name = "mnuHelpRemote"
        Me.mnuHelpRemote.Size = New System.Drawing.Size(293, 34)
        Me.mnuHelpRemote.Text = "&Invite Remote Support"        
        '
        'mnuAppHelpAbout
        '
        Me.mnuAppHelpAbout.Name = "mnuAppHelpAbout"
        Me.mnuAppHelpAbout.Size = New System.Drawing.Size(293, 34)
        Me.mnuAppHelpAbout.Text = "&About"        
        '
        'fraSendReceive
        '
        Me.fraSendReceive.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraSendReceive.Controls.Add(Me.optFunction_0)
        Me.fraSendReceive.Controls.Add(Me.optFunction_1)
        Me.fraSendReceive.Enabled = False
        Me.fraSendReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.fraSendReceive.Location = New System.Drawing.Point(300, 321)
        Me.fraSendReceive.MaximumSize = New System.Drawing.Size(400, 76)
        Me.fraSendReceive.Name = "fraSendReceive"
        Me.fraSendReceive.Size = New System.Drawing.Size(400, 76)
        Me.fraSendReceive.TabIndex = 1
        Me.fraSendReceive.TabStop = False
        Me.fraSendReceive.Text = "Send/Receive"
        Me.fraSendReceive.Visible = False        
        '
        'optFunction_0
        '
        Me.optFunction_0.AutoSize = True
        Me.optFunction_0.Checked = True
        Me.optFunction_0.Enabled = False
        Me.optFunction_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.optFunction_0.Location = New System.Drawing.Point(6, 19)
        Me.optFunction_0.Name = "optFunction_0"
        Me.optFunction_0.Size = New System.Drawing.Size(72, 24)
        Me.optFunction_0.TabIndex = 3
        Me.optFunction_0.TabStop = True
        Me.optFunction_0.Text = "&Send"
        Me.optFunction_0.ValueWhenTrue = "*SEND"        
        '
        'optFunction_1
        '
        Me.optFunction_1.AutoSize = True
        Me.optFunction_1.Enabled = False
        Me.optFunction_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.optFunction_1.Location = New System.Drawing.Point(6, 42)
        Me.optFunction_1.Name = "optFunction_1"
        Me.optFunction_1.Size = New System.Drawing.Size(94, 24)
        Me.optFunction_1.TabIndex = 4
        Me.optFunction_1.Text = "&Receive"
        Me.optFunction_1.ValueWhenTrue = "*RECEIVE"        
        '
        'cmdGo
        '
        Me.cmdGo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGo.Enabled = False
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(299, 292)
        Me.cmdGo.MaximumSize = New System.Drawing.Size(400, 23)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(400, 23)
        Me.cmdGo.TabIndex = 2
        Me.cmdGo.Text = "&Go"        
        '
        'Signon
        '
        Me.Signon.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Signon.CheckLicenseForAppID = "PelvaDex.exe"
        Me.Signon.FrameCaption = ""        
        Me.Signon.Image = CType(resources.GetObject("Signon.Image"), System.Drawing.Image)
        Me.Signon.Location = New System.Drawing.Point(12, 36)
        Me.Signon.LoginCaption = "Login"
        Me.Signon.MinimumSize = New System.Drawing.Size(550, 530)
        Me.Signon.Name = "Signon"
        Me.Signon.Size = New System.Drawing.Size(703, 750)
        Me.Signon.TabIndex = 0        
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(726, 798)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.fraSendReceive)
        Me.Controls.Add(Me.mnuApp)
        Me.Controls.Add(Me.Signon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.mnuApp
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(572, 683)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PC/JIMS - Attendance Notification System"        
        Me.mnuApp.ResumeLayout(False)
        Me.mnuApp.PerformLayout()
        Me.fraSendReceive.ResumeLayout(False)
        Me.fraSendReceive.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuApp As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuAppFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAppFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAppHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpRemote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAppHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Signon As OBVOTIX.OBVOTIXSignonScreen
    Friend WithEvents fraSendReceive As OBVOTIX.OBVOTIXGroupBox
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents optFunction_0 As OBVOTIX.OBVOTIXRadioButton
    Friend WithEvents optFunction_1 As OBVOTIX.OBVOTIXRadioButton

End Class
