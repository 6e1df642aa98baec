Partial Class frmSphonedir4
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents cmdBrowseSphone As System.Windows.Forms.Button
	Public WithEvents lstFiles As System.Windows.Forms.ListBox
	Public WithEvents txtSphonePath As System.Windows.Forms.TextBox
	Public WithEvents cmdUp As System.Windows.Forms.Button
	Public WithEvents Command1 As System.Windows.Forms.Button
	Public WithEvents SregoCETPx1 As AxSREGOCETPXLib.AxSregoCETPx
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSphonedir4))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.cmdBrowseSphone = New System.Windows.Forms.Button
        Me.lstFiles = New System.Windows.Forms.ListBox
        Me.txtSphonePath = New System.Windows.Forms.TextBox
        Me.cmdUp = New System.Windows.Forms.Button
        Me.Command1 = New System.Windows.Forms.Button
        Me.SregoCETPx1 = New AxSREGOCETPXLib.AxSregoCETPx
        CType(Me.SregoCETPx1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(104, 24)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(17, 17)
        Me.Picture1.TabIndex = 5
        Me.Picture1.TabStop = False
        '
        'cmdBrowseSphone
        '
        Me.cmdBrowseSphone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdBrowseSphone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdBrowseSphone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSphone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdBrowseSphone.Location = New System.Drawing.Point(192, 16)
        Me.cmdBrowseSphone.Name = "cmdBrowseSphone"
        Me.cmdBrowseSphone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdBrowseSphone.Size = New System.Drawing.Size(121, 33)
        Me.cmdBrowseSphone.TabIndex = 4
        Me.cmdBrowseSphone.Text = "Initialize Connection"
        '
        'lstFiles
        '
        Me.lstFiles.BackColor = System.Drawing.SystemColors.Window
        Me.lstFiles.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstFiles.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFiles.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstFiles.ItemHeight = 14
        Me.lstFiles.Location = New System.Drawing.Point(24, 56)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstFiles.Size = New System.Drawing.Size(361, 228)
        Me.lstFiles.TabIndex = 3
        '
        'txtSphonePath
        '
        Me.txtSphonePath.AcceptsReturn = True
        Me.txtSphonePath.AutoSize = False
        Me.txtSphonePath.BackColor = System.Drawing.SystemColors.Window
        Me.txtSphonePath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSphonePath.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSphonePath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSphonePath.Location = New System.Drawing.Point(24, 312)
        Me.txtSphonePath.MaxLength = 0
        Me.txtSphonePath.Name = "txtSphonePath"
        Me.txtSphonePath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSphonePath.Size = New System.Drawing.Size(361, 25)
        Me.txtSphonePath.TabIndex = 2
        Me.txtSphonePath.Text = ""
        '
        'cmdUp
        '
        Me.cmdUp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUp.Location = New System.Drawing.Point(96, 16)
        Me.cmdUp.Name = "cmdUp"
        Me.cmdUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUp.Size = New System.Drawing.Size(81, 33)
        Me.cmdUp.TabIndex = 1
        Me.cmdUp.Text = "Up"
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(144, 360)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(121, 33)
        Me.Command1.TabIndex = 0
        Me.Command1.Text = "Save And Close"
        '
        'SregoCETPx1
        '
        Me.SregoCETPx1.Enabled = True
        Me.SregoCETPx1.Location = New System.Drawing.Point(360, 16)
        Me.SregoCETPx1.Name = "SregoCETPx1"
        Me.SregoCETPx1.OcxState = CType(resources.GetObject("SregoCETPx1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.SregoCETPx1.TabIndex = 6
        '
        'frmSphonedir4
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(412, 402)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdBrowseSphone)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.txtSphonePath)
        Me.Controls.Add(Me.cmdUp)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.SregoCETPx1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "frmSphonedir4"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Smartphone Directory"
        CType(Me.SregoCETPx1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
