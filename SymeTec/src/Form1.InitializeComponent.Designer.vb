Partial Class Form1
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkLogSync = New System.Windows.Forms.CheckBox
        Me.chkLoadFromCached = New System.Windows.Forms.CheckBox
        Me.SyncDir5 = New System.Windows.Forms.Button
        Me.SyncDir4 = New System.Windows.Forms.Button
        Me.SyncDir3 = New System.Windows.Forms.Button
        Me.SyncDir2 = New System.Windows.Forms.Button
        Me.SyncDir1 = New System.Windows.Forms.Button
        Me.Command3 = New System.Windows.Forms.Button
        Me.Text1 = New System.Windows.Forms.TextBox
        Me.chkSubDirs = New System.Windows.Forms.CheckBox
        Me.List4 = New System.Windows.Forms.ListBox
        Me.List3 = New System.Windows.Forms.ListBox
        Me.lstfiles = New System.Windows.Forms.ListBox
        Me.txtSPVpath = New System.Windows.Forms.TextBox
        Me.Command2 = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.txtPCDir = New System.Windows.Forms.TextBox
        Me.Text2 = New System.Windows.Forms.TextBox
        Me.txtInst10 = New System.Windows.Forms.TextBox
        Me.txtInst9 = New System.Windows.Forms.TextBox
        Me.txtInst8 = New System.Windows.Forms.TextBox
        Me.txtInst7 = New System.Windows.Forms.TextBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.txtChkBx = New System.Windows.Forms.TextBox
        Me.txtInst6 = New System.Windows.Forms.TextBox
        Me.txtInst5 = New System.Windows.Forms.TextBox
        Me.txtInst4 = New System.Windows.Forms.TextBox
        Me.txtInst3 = New System.Windows.Forms.TextBox
        Me.txtInst2 = New System.Windows.Forms.TextBox
        Me.txtInst1 = New System.Windows.Forms.TextBox
        Me.Timer_Renamed = New System.Windows.Forms.Timer(Me.components)
        Me.StartSmart = New System.Windows.Forms.CheckBox
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.WebBrowser1 = New AxSHDocVw.AxWebBrowser
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.FakeExit = New System.Windows.Forms.Button
        Me.ExitButton = New System.Windows.Forms.Button
        Me.Minimize = New System.Windows.Forms.Button
        Me.Sync = New System.Windows.Forms.Button
        Me.Image1 = New System.Windows.Forms.PictureBox
        Me.List1 = New System.Windows.Forms.ListBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Drive1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.SregoCETPx1 = New AxSREGOCETPXLib.AxSregoCETPx
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Image2 = New System.Windows.Forms.PictureBox
        Me.lblDaysLeft = New System.Windows.Forms.Label
        Me.lblCurRegStat = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.File = New System.Windows.Forms.MenuItem
        Me.Synchronize = New System.Windows.Forms.MenuItem
        Me.Exit_Renamed = New System.Windows.Forms.MenuItem
        Me.Help = New System.Windows.Forms.MenuItem
        Me.About = New System.Windows.Forms.MenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar = New System.Windows.Forms.ProgressBar
        Me.Frame3.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.SregoCETPx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkLogSync
        '
        Me.chkLogSync.BackColor = System.Drawing.SystemColors.Control
        Me.chkLogSync.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLogSync.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLogSync.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogSync.ForeColor = System.Drawing.SystemColors.Highlight
        Me.chkLogSync.Location = New System.Drawing.Point(544, 280)
        Me.chkLogSync.Name = "chkLogSync"
        Me.chkLogSync.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLogSync.Size = New System.Drawing.Size(136, 17)
        Me.chkLogSync.TabIndex = 46
        Me.chkLogSync.Text = "Log Sync Data To File"
        '
        'chkLoadFromCached
        '
        Me.chkLoadFromCached.BackColor = System.Drawing.SystemColors.Control
        Me.chkLoadFromCached.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLoadFromCached.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadFromCached.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLoadFromCached.Location = New System.Drawing.Point(496, 496)
        Me.chkLoadFromCached.Name = "chkLoadFromCached"
        Me.chkLoadFromCached.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLoadFromCached.Size = New System.Drawing.Size(193, 25)
        Me.chkLoadFromCached.TabIndex = 38
        Me.chkLoadFromCached.Text = "Load Multiple Directories From Cached Information"
        Me.chkLoadFromCached.Visible = False
        '
        'SyncDir5
        '
        Me.SyncDir5.BackColor = System.Drawing.SystemColors.Control
        Me.SyncDir5.Cursor = System.Windows.Forms.Cursors.Default
        Me.SyncDir5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyncDir5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SyncDir5.Location = New System.Drawing.Point(680, 200)
        Me.SyncDir5.Name = "SyncDir5"
        Me.SyncDir5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SyncDir5.Size = New System.Drawing.Size(105, 25)
        Me.SyncDir5.TabIndex = 45
        Me.SyncDir5.Text = "SyncDir5"
        Me.SyncDir5.Visible = False
        '
        'SyncDir4
        '
        Me.SyncDir4.BackColor = System.Drawing.SystemColors.Control
        Me.SyncDir4.Cursor = System.Windows.Forms.Cursors.Default
        Me.SyncDir4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyncDir4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SyncDir4.Location = New System.Drawing.Point(680, 160)
        Me.SyncDir4.Name = "SyncDir4"
        Me.SyncDir4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SyncDir4.Size = New System.Drawing.Size(105, 25)
        Me.SyncDir4.TabIndex = 44
        Me.SyncDir4.Text = "SyncDir4"
        Me.SyncDir4.Visible = False
        '
        'SyncDir3
        '
        Me.SyncDir3.BackColor = System.Drawing.SystemColors.Control
        Me.SyncDir3.Cursor = System.Windows.Forms.Cursors.Default
        Me.SyncDir3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyncDir3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SyncDir3.Location = New System.Drawing.Point(680, 120)
        Me.SyncDir3.Name = "SyncDir3"
        Me.SyncDir3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SyncDir3.Size = New System.Drawing.Size(97, 25)
        Me.SyncDir3.TabIndex = 43
        Me.SyncDir3.Text = "SyncDir3"
        Me.SyncDir3.Visible = False
        '
        'SyncDir2
        '
        Me.SyncDir2.BackColor = System.Drawing.SystemColors.Control
        Me.SyncDir2.Cursor = System.Windows.Forms.Cursors.Default
        Me.SyncDir2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyncDir2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SyncDir2.Location = New System.Drawing.Point(680, 80)
        Me.SyncDir2.Name = "SyncDir2"
        Me.SyncDir2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SyncDir2.Size = New System.Drawing.Size(97, 25)
        Me.SyncDir2.TabIndex = 42
        Me.SyncDir2.Text = "SyncDir2"
        Me.SyncDir2.Visible = False
        '
        'SyncDir1
        '
        Me.SyncDir1.BackColor = System.Drawing.SystemColors.Control
        Me.SyncDir1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SyncDir1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SyncDir1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SyncDir1.Location = New System.Drawing.Point(680, 40)
        Me.SyncDir1.Name = "SyncDir1"
        Me.SyncDir1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SyncDir1.Size = New System.Drawing.Size(97, 25)
        Me.SyncDir1.TabIndex = 41
        Me.SyncDir1.Text = "SyncDir1"
        Me.SyncDir1.Visible = False
        '
        'Command3
        '
        Me.Command3.BackColor = System.Drawing.SystemColors.Control
        Me.Command3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command3.Location = New System.Drawing.Point(504, 328)
        Me.Command3.Name = "Command3"
        Me.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command3.Size = New System.Drawing.Size(177, 33)
        Me.Command3.TabIndex = 40
        Me.Command3.Text = "Additional Directories"
        '
        'Text1
        '
        Me.Text1.AcceptsReturn = True
        Me.Text1.AutoSize = False
        Me.Text1.BackColor = System.Drawing.SystemColors.Window
        Me.Text1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text1.Location = New System.Drawing.Point(544, 336)
        Me.Text1.MaxLength = 0
        Me.Text1.Name = "Text1"
        Me.Text1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text1.Size = New System.Drawing.Size(97, 19)
        Me.Text1.TabIndex = 39
        Me.Text1.Text = "Text1"
        Me.Text1.Visible = False
        '
        'chkSubDirs
        '
        Me.chkSubDirs.BackColor = System.Drawing.SystemColors.Control
        Me.chkSubDirs.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSubDirs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubDirs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSubDirs.Location = New System.Drawing.Point(504, 264)
        Me.chkSubDirs.Name = "chkSubDirs"
        Me.chkSubDirs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSubDirs.Size = New System.Drawing.Size(177, 17)
        Me.chkSubDirs.TabIndex = 34
        Me.chkSubDirs.Text = "Sync Subdirectories"
        Me.chkSubDirs.Visible = False
        '
        'List4
        '
        Me.List4.BackColor = System.Drawing.SystemColors.Window
        Me.List4.Cursor = System.Windows.Forms.Cursors.Default
        Me.List4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List4.ItemHeight = 14
        Me.List4.Location = New System.Drawing.Point(32, 600)
        Me.List4.Name = "List4"
        Me.List4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List4.Size = New System.Drawing.Size(665, 32)
        Me.List4.TabIndex = 37
        Me.List4.Visible = False
        '
        'List3
        '
        Me.List3.BackColor = System.Drawing.SystemColors.Window
        Me.List3.Cursor = System.Windows.Forms.Cursors.Default
        Me.List3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List3.ItemHeight = 14
        Me.List3.Location = New System.Drawing.Point(56, 512)
        Me.List3.Name = "List3"
        Me.List3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List3.Size = New System.Drawing.Size(641, 32)
        Me.List3.TabIndex = 36
        Me.List3.Visible = False
        '
        'lstfiles
        '
        Me.lstfiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstfiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstfiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstfiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstfiles.ItemHeight = 14
        Me.lstfiles.Location = New System.Drawing.Point(32, 552)
        Me.lstfiles.Name = "lstfiles"
        Me.lstfiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstfiles.Size = New System.Drawing.Size(641, 32)
        Me.lstfiles.TabIndex = 35
        Me.lstfiles.Visible = False
        '
        'txtSPVpath
        '
        Me.txtSPVpath.AcceptsReturn = True
        Me.txtSPVpath.AutoSize = False
        Me.txtSPVpath.BackColor = System.Drawing.SystemColors.Window
        Me.txtSPVpath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSPVpath.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSPVpath.Location = New System.Drawing.Point(48, 440)
        Me.txtSPVpath.MaxLength = 0
        Me.txtSPVpath.Multiline = True
        Me.txtSPVpath.Name = "txtSPVpath"
        Me.txtSPVpath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSPVpath.Size = New System.Drawing.Size(505, 41)
        Me.txtSPVpath.TabIndex = 33
        Me.txtSPVpath.Text = ""
        '
        'Command2
        '
        Me.Command2.BackColor = System.Drawing.SystemColors.Control
        Me.Command2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command2.Location = New System.Drawing.Point(560, 440)
        Me.Command2.Name = "Command2"
        Me.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command2.Size = New System.Drawing.Size(113, 41)
        Me.Command2.TabIndex = 32
        Me.Command2.Text = "Browse SmartPhone"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(560, 384)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(113, 41)
        Me.Command1.TabIndex = 30
        Me.Command1.Text = "Browse PC"
        '
        'txtPCDir
        '
        Me.txtPCDir.AcceptsReturn = True
        Me.txtPCDir.AutoSize = False
        Me.txtPCDir.BackColor = System.Drawing.SystemColors.Window
        Me.txtPCDir.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPCDir.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCDir.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPCDir.Location = New System.Drawing.Point(48, 384)
        Me.txtPCDir.MaxLength = 0
        Me.txtPCDir.Multiline = True
        Me.txtPCDir.Name = "txtPCDir"
        Me.txtPCDir.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPCDir.Size = New System.Drawing.Size(505, 41)
        Me.txtPCDir.TabIndex = 29
        Me.txtPCDir.Text = ""
        '
        'Text2
        '
        Me.Text2.AcceptsReturn = True
        Me.Text2.AutoSize = False
        Me.Text2.BackColor = System.Drawing.SystemColors.Window
        Me.Text2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Text2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Text2.Location = New System.Drawing.Point(488, 614)
        Me.Text2.MaxLength = 0
        Me.Text2.Name = "Text2"
        Me.Text2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text2.Size = New System.Drawing.Size(153, 20)
        Me.Text2.TabIndex = 28
        Me.Text2.Text = "Text1"
        Me.Text2.Visible = False
        '
        'txtInst10
        '
        Me.txtInst10.AcceptsReturn = True
        Me.txtInst10.AutoSize = False
        Me.txtInst10.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst10.Location = New System.Drawing.Point(488, 640)
        Me.txtInst10.MaxLength = 0
        Me.txtInst10.Name = "txtInst10"
        Me.txtInst10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst10.Size = New System.Drawing.Size(153, 20)
        Me.txtInst10.TabIndex = 25
        Me.txtInst10.Text = "Text2"
        Me.txtInst10.Visible = False
        '
        'txtInst9
        '
        Me.txtInst9.AcceptsReturn = True
        Me.txtInst9.AutoSize = False
        Me.txtInst9.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst9.Location = New System.Drawing.Point(512, 520)
        Me.txtInst9.MaxLength = 0
        Me.txtInst9.Name = "txtInst9"
        Me.txtInst9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst9.Size = New System.Drawing.Size(153, 20)
        Me.txtInst9.TabIndex = 24
        Me.txtInst9.Text = "Text1"
        Me.txtInst9.Visible = False
        '
        'txtInst8
        '
        Me.txtInst8.AcceptsReturn = True
        Me.txtInst8.AutoSize = False
        Me.txtInst8.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst8.Location = New System.Drawing.Point(336, 640)
        Me.txtInst8.MaxLength = 0
        Me.txtInst8.Name = "txtInst8"
        Me.txtInst8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst8.Size = New System.Drawing.Size(137, 20)
        Me.txtInst8.TabIndex = 22
        Me.txtInst8.Text = "Text1"
        Me.txtInst8.Visible = False
        '
        'txtInst7
        '
        Me.txtInst7.AcceptsReturn = True
        Me.txtInst7.AutoSize = False
        Me.txtInst7.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst7.Location = New System.Drawing.Point(336, 616)
        Me.txtInst7.MaxLength = 0
        Me.txtInst7.Name = "txtInst7"
        Me.txtInst7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst7.Size = New System.Drawing.Size(137, 20)
        Me.txtInst7.TabIndex = 21
        Me.txtInst7.Text = "Text1"
        Me.txtInst7.Visible = False
        '
        'Check1
        '
        Me.Check1.BackColor = System.Drawing.SystemColors.Control
        Me.Check1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Check1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Check1.Location = New System.Drawing.Point(88, 0)
        Me.Check1.Name = "Check1"
        Me.Check1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Check1.Size = New System.Drawing.Size(17, 17)
        Me.Check1.TabIndex = 20
        Me.Check1.Text = "Check1"
        Me.Check1.Visible = False
        '
        'txtChkBx
        '
        Me.txtChkBx.AcceptsReturn = True
        Me.txtChkBx.AutoSize = False
        Me.txtChkBx.BackColor = System.Drawing.SystemColors.Window
        Me.txtChkBx.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtChkBx.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChkBx.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtChkBx.Location = New System.Drawing.Point(336, 592)
        Me.txtChkBx.MaxLength = 0
        Me.txtChkBx.Name = "txtChkBx"
        Me.txtChkBx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtChkBx.Size = New System.Drawing.Size(137, 20)
        Me.txtChkBx.TabIndex = 19
        Me.txtChkBx.Text = "Text1"
        Me.txtChkBx.Visible = False
        '
        'txtInst6
        '
        Me.txtInst6.AcceptsReturn = True
        Me.txtInst6.AutoSize = False
        Me.txtInst6.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst6.Location = New System.Drawing.Point(184, 640)
        Me.txtInst6.MaxLength = 0
        Me.txtInst6.Name = "txtInst6"
        Me.txtInst6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst6.Size = New System.Drawing.Size(145, 20)
        Me.txtInst6.TabIndex = 18
        Me.txtInst6.Text = "Text2"
        Me.txtInst6.Visible = False
        '
        'txtInst5
        '
        Me.txtInst5.AcceptsReturn = True
        Me.txtInst5.AutoSize = False
        Me.txtInst5.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst5.Location = New System.Drawing.Point(184, 616)
        Me.txtInst5.MaxLength = 0
        Me.txtInst5.Name = "txtInst5"
        Me.txtInst5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst5.Size = New System.Drawing.Size(145, 20)
        Me.txtInst5.TabIndex = 17
        Me.txtInst5.Text = "Text1"
        Me.txtInst5.Visible = False
        '
        'txtInst4
        '
        Me.txtInst4.AcceptsReturn = True
        Me.txtInst4.AutoSize = False
        Me.txtInst4.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst4.Location = New System.Drawing.Point(184, 592)
        Me.txtInst4.MaxLength = 0
        Me.txtInst4.Name = "txtInst4"
        Me.txtInst4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst4.Size = New System.Drawing.Size(145, 20)
        Me.txtInst4.TabIndex = 16
        Me.txtInst4.Text = "Text2"
        Me.txtInst4.Visible = False
        '
        'txtInst3
        '
        Me.txtInst3.AcceptsReturn = True
        Me.txtInst3.AutoSize = False
        Me.txtInst3.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst3.Location = New System.Drawing.Point(16, 640)
        Me.txtInst3.MaxLength = 0
        Me.txtInst3.Name = "txtInst3"
        Me.txtInst3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst3.Size = New System.Drawing.Size(153, 20)
        Me.txtInst3.TabIndex = 15
        Me.txtInst3.Text = "Text1"
        Me.txtInst3.Visible = False
        '
        'txtInst2
        '
        Me.txtInst2.AcceptsReturn = True
        Me.txtInst2.AutoSize = False
        Me.txtInst2.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst2.Location = New System.Drawing.Point(16, 616)
        Me.txtInst2.MaxLength = 0
        Me.txtInst2.Name = "txtInst2"
        Me.txtInst2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst2.Size = New System.Drawing.Size(153, 20)
        Me.txtInst2.TabIndex = 13
        Me.txtInst2.Text = "Text1"
        Me.txtInst2.Visible = False
        '
        'txtInst1
        '
        Me.txtInst1.AcceptsReturn = True
        Me.txtInst1.AutoSize = False
        Me.txtInst1.BackColor = System.Drawing.SystemColors.Window
        Me.txtInst1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInst1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInst1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInst1.Location = New System.Drawing.Point(16, 592)
        Me.txtInst1.MaxLength = 0
        Me.txtInst1.Name = "txtInst1"
        Me.txtInst1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInst1.Size = New System.Drawing.Size(153, 20)
        Me.txtInst1.TabIndex = 12
        Me.txtInst1.Text = "Text1"
        Me.txtInst1.Visible = False
        '
        'Timer_Renamed
        '
        Me.Timer_Renamed.Interval = 1
        '
        'StartSmart
        '
        Me.StartSmart.BackColor = System.Drawing.SystemColors.Control
        Me.StartSmart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.StartSmart.Cursor = System.Windows.Forms.Cursors.Default
        Me.StartSmart.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StartSmart.ForeColor = System.Drawing.SystemColors.Highlight
        Me.StartSmart.Location = New System.Drawing.Point(496, 304)
        Me.StartSmart.Name = "StartSmart"
        Me.StartSmart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartSmart.Size = New System.Drawing.Size(184, 17)
        Me.StartSmart.TabIndex = 11
        Me.StartSmart.Text = "Sync-It When Device Connects"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.Picture1)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(384, 296)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(97, 57)
        Me.Frame3.TabIndex = 5
        Me.Frame3.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Controls.Add(Me.WebBrowser1)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Location = New System.Drawing.Point(24, 8)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(47, 47)
        Me.Picture1.TabIndex = 4
        Me.Picture1.TabStop = True
        Me.Picture1.Visible = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.ContainingControl = Me
        Me.WebBrowser1.Enabled = True
        Me.WebBrowser1.Location = New System.Drawing.Point(-6, -13)
        Me.WebBrowser1.OcxState = CType(resources.GetObject("WebBrowser1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebBrowser1.Size = New System.Drawing.Size(300, 150)
        Me.WebBrowser1.TabIndex = 10
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.FakeExit)
        Me.Frame2.Controls.Add(Me.ExitButton)
        Me.Frame2.Controls.Add(Me.Minimize)
        Me.Frame2.Controls.Add(Me.Sync)
        Me.Frame2.Controls.Add(Me.Image1)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(40, 32)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(649, 81)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        '
        'FakeExit
        '
        Me.FakeExit.BackColor = System.Drawing.SystemColors.Control
        Me.FakeExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.FakeExit.Enabled = False
        Me.FakeExit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FakeExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FakeExit.Location = New System.Drawing.Point(520, 48)
        Me.FakeExit.Name = "FakeExit"
        Me.FakeExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FakeExit.Size = New System.Drawing.Size(89, 25)
        Me.FakeExit.TabIndex = 27
        Me.FakeExit.Text = "Exit"
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExitButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ExitButton.Location = New System.Drawing.Point(520, 48)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExitButton.Size = New System.Drawing.Size(89, 25)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Exit"
        '
        'Minimize
        '
        Me.Minimize.BackColor = System.Drawing.SystemColors.Control
        Me.Minimize.Cursor = System.Windows.Forms.Cursors.Default
        Me.Minimize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Minimize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Minimize.Location = New System.Drawing.Point(520, 16)
        Me.Minimize.Name = "Minimize"
        Me.Minimize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Minimize.Size = New System.Drawing.Size(89, 25)
        Me.Minimize.TabIndex = 26
        Me.Minimize.Text = "Minimize"
        '
        'Sync
        '
        Me.Sync.BackColor = System.Drawing.SystemColors.Control
        Me.Sync.Cursor = System.Windows.Forms.Cursors.Default
        Me.Sync.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sync.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Sync.Location = New System.Drawing.Point(32, 24)
        Me.Sync.Name = "Sync"
        Me.Sync.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Sync.Size = New System.Drawing.Size(89, 41)
        Me.Sync.TabIndex = 0
        Me.Sync.Text = "Synchronize"
        '
        'Image1
        '
        Me.Image1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(160, 16)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(312, 56)
        Me.Image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1.TabIndex = 1
        Me.Image1.TabStop = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 14
        Me.List1.Location = New System.Drawing.Point(56, 120)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(609, 88)
        Me.List1.TabIndex = 2
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Drive1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(40, 104)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(649, 145)
        Me.Frame1.TabIndex = 8
        Me.Frame1.TabStop = False
        '
        'Drive1
        '
        Me.Drive1.BackColor = System.Drawing.SystemColors.Window
        Me.Drive1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Drive1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Drive1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Drive1.Location = New System.Drawing.Point(128, 64)
        Me.Drive1.Name = "Drive1"
        Me.Drive1.Size = New System.Drawing.Size(145, 21)
        Me.Drive1.TabIndex = 47
        '
        'SregoCETPx1
        '
        Me.SregoCETPx1.Enabled = True
        Me.SregoCETPx1.Location = New System.Drawing.Point(608, 256)
        Me.SregoCETPx1.Name = "SregoCETPx1"
        Me.SregoCETPx1.OcxState = CType(resources.GetObject("SregoCETPx1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SregoCETPx1.Size = New System.Drawing.Size(25, 33)
        Me.SregoCETPx1.TabIndex = 48
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Frame4.Location = New System.Drawing.Point(40, 368)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame4.Size = New System.Drawing.Size(641, 121)
        Me.Frame4.TabIndex = 31
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Path Of DirectoriesTo Sync On the PC And Smartphone"
        '
        'Image2
        '
        Me.Image2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image2.Location = New System.Drawing.Point(568, 400)
        Me.Image2.Name = "Image2"
        Me.Image2.Size = New System.Drawing.Size(25, 17)
        Me.Image2.TabIndex = 49
        Me.Image2.TabStop = False
        '
        'lblDaysLeft
        '
        Me.lblDaysLeft.BackColor = System.Drawing.SystemColors.Control
        Me.lblDaysLeft.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDaysLeft.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDaysLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDaysLeft.Location = New System.Drawing.Point(40, 8)
        Me.lblDaysLeft.Name = "lblDaysLeft"
        Me.lblDaysLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDaysLeft.Size = New System.Drawing.Size(201, 17)
        Me.lblDaysLeft.TabIndex = 23
        '
        'lblCurRegStat
        '
        Me.lblCurRegStat.BackColor = System.Drawing.SystemColors.Control
        Me.lblCurRegStat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurRegStat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurRegStat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurRegStat.Location = New System.Drawing.Point(40, 312)
        Me.lblCurRegStat.Name = "lblCurRegStat"
        Me.lblCurRegStat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurRegStat.Size = New System.Drawing.Size(321, 9)
        Me.lblCurRegStat.TabIndex = 14
        Me.lblCurRegStat.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label3.Location = New System.Drawing.Point(56, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(425, 17)
        Me.Label3.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label2.Location = New System.Drawing.Point(56, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(441, 17)
        Me.Label2.TabIndex = 6
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.File, Me.Help})
        '
        'File
        '
        Me.File.Index = 0
        Me.File.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Synchronize, Me.Exit_Renamed})
        Me.File.Text = "File"
        '
        'Synchronize
        '
        Me.Synchronize.Index = 0
        Me.Synchronize.Text = "Synchronize"
        '
        'Exit_Renamed
        '
        Me.Exit_Renamed.Index = 1
        Me.Exit_Renamed.Text = "Exit"
        '
        'Help
        '
        Me.Help.Index = 1
        Me.Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.About})
        Me.Help.Text = "Help"
        '
        'About
        '
        Me.About.Index = 0
        Me.About.Text = "About"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "SymeTec"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "Hide"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "Show"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "Synchronize"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "Exit"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(48, 304)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(304, 48)
        Me.ProgressBar.TabIndex = 50
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(736, 537)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.chkLogSync)
        Me.Controls.Add(Me.chkLoadFromCached)
        Me.Controls.Add(Me.SyncDir5)
        Me.Controls.Add(Me.SyncDir4)
        Me.Controls.Add(Me.SyncDir3)
        Me.Controls.Add(Me.SyncDir2)
        Me.Controls.Add(Me.SyncDir1)
        Me.Controls.Add(Me.Command3)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.txtInst10)
        Me.Controls.Add(Me.txtInst9)
        Me.Controls.Add(Me.txtInst8)
        Me.Controls.Add(Me.txtInst7)
        Me.Controls.Add(Me.txtChkBx)
        Me.Controls.Add(Me.txtInst6)
        Me.Controls.Add(Me.txtInst5)
        Me.Controls.Add(Me.txtInst4)
        Me.Controls.Add(Me.txtInst3)
        Me.Controls.Add(Me.txtInst2)
        Me.Controls.Add(Me.txtInst1)
        Me.Controls.Add(Me.txtSPVpath)
        Me.Controls.Add(Me.txtPCDir)
        Me.Controls.Add(Me.chkSubDirs)
        Me.Controls.Add(Me.List4)
        Me.Controls.Add(Me.List3)
        Me.Controls.Add(Me.lstfiles)
        Me.Controls.Add(Me.Command2)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.StartSmart)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.SregoCETPx1)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Image2)
        Me.Controls.Add(Me.lblDaysLeft)
        Me.Controls.Add(Me.lblCurRegStat)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(11, 37)
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rubber Stamped Data Sync"
        Me.Frame3.ResumeLayout(False)
        Me.Picture1.ResumeLayout(False)
        CType(Me.WebBrowser1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        CType(Me.SregoCETPx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
