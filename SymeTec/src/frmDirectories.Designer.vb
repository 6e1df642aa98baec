Partial Class frmDirectories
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
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtpcdir1 = New System.Windows.Forms.TextBox
        Me.cmdBrowsePC1 = New System.Windows.Forms.Button
        Me.txtSPVpath1 = New System.Windows.Forms.TextBox
        Me.cmdBrowseSP1 = New System.Windows.Forms.Button
        Me.txtPCdir2 = New System.Windows.Forms.TextBox
        Me.cmdBrowsePC2 = New System.Windows.Forms.Button
        Me.txtSPVpath2 = New System.Windows.Forms.TextBox
        Me.cmdBrowseSP2 = New System.Windows.Forms.Button
        Me.txtPCdir3 = New System.Windows.Forms.TextBox
        Me.cmdBrowsePC3 = New System.Windows.Forms.Button
        Me.txtSPVpath3 = New System.Windows.Forms.TextBox
        Me.cmdBrowseSP3 = New System.Windows.Forms.Button
        Me.txtPCdir4 = New System.Windows.Forms.TextBox
        Me.cmdBrowsePC4 = New System.Windows.Forms.Button
        Me.txtSPVpath4 = New System.Windows.Forms.TextBox
        Me.cmdBrowseSP4 = New System.Windows.Forms.Button
        Me.txtPCdir5 = New System.Windows.Forms.TextBox
        Me.cmdBrowsePC5 = New System.Windows.Forms.Button
        Me.txtSPVpath5 = New System.Windows.Forms.TextBox
        Me.cmdBrowseSP5 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'txtpcdir1
        '
        Me.txtpcdir1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpcdir1.Location = New System.Drawing.Point(16, 16)
        Me.txtpcdir1.Name = "txtpcdir1"
        Me.txtpcdir1.Size = New System.Drawing.Size(417, 20)
        Me.txtpcdir1.TabIndex = 0
        Me.txtpcdir1.Tag = "PCDir1.txt"
        '
        'cmdBrowsePC1
        '
        Me.cmdBrowsePC1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowsePC1.Location = New System.Drawing.Point(441, 15)
        Me.cmdBrowsePC1.Name = "cmdBrowsePC1"
        Me.cmdBrowsePC1.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowsePC1.TabIndex = 1
        Me.cmdBrowsePC1.Text = "Browse PC"
        '
        'txtSPVpath1
        '
        Me.txtSPVpath1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath1.Location = New System.Drawing.Point(16, 44)
        Me.txtSPVpath1.Name = "txtSPVpath1"
        Me.txtSPVpath1.Size = New System.Drawing.Size(417, 20)
        Me.txtSPVpath1.TabIndex = 2
        Me.txtSPVpath1.Tag = "SPDir1.txt"
        '
        'cmdBrowseSP1
        '
        Me.cmdBrowseSP1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSP1.Location = New System.Drawing.Point(441, 43)
        Me.cmdBrowseSP1.Name = "cmdBrowseSP1"
        Me.cmdBrowseSP1.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowseSP1.TabIndex = 3
        Me.cmdBrowseSP1.Text = "Browse Smartphone"
        '
        'txtPCdir2
        '
        Me.txtPCdir2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCdir2.Location = New System.Drawing.Point(16, 80)
        Me.txtPCdir2.Name = "txtPCdir2"
        Me.txtPCdir2.Size = New System.Drawing.Size(417, 20)
        Me.txtPCdir2.TabIndex = 4
        Me.txtPCdir2.Tag = "PCDir2.txt"
        '
        'cmdBrowsePC2
        '
        Me.cmdBrowsePC2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowsePC2.Location = New System.Drawing.Point(441, 79)
        Me.cmdBrowsePC2.Name = "cmdBrowsePC2"
        Me.cmdBrowsePC2.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowsePC2.TabIndex = 5
        Me.cmdBrowsePC2.Text = "Browse PC"
        '
        'txtSPVpath2
        '
        Me.txtSPVpath2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath2.Location = New System.Drawing.Point(16, 108)
        Me.txtSPVpath2.Name = "txtSPVpath2"
        Me.txtSPVpath2.Size = New System.Drawing.Size(417, 20)
        Me.txtSPVpath2.TabIndex = 6
        Me.txtSPVpath2.Tag = "SPDir2.txt"
        '
        'cmdBrowseSP2
        '
        Me.cmdBrowseSP2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSP2.Location = New System.Drawing.Point(441, 107)
        Me.cmdBrowseSP2.Name = "cmdBrowseSP2"
        Me.cmdBrowseSP2.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowseSP2.TabIndex = 7
        Me.cmdBrowseSP2.Text = "Browse Smartphone"
        '
        'txtPCdir3
        '
        Me.txtPCdir3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCdir3.Location = New System.Drawing.Point(16, 144)
        Me.txtPCdir3.Name = "txtPCdir3"
        Me.txtPCdir3.Size = New System.Drawing.Size(417, 20)
        Me.txtPCdir3.TabIndex = 8
        Me.txtPCdir3.Tag = "PCDir3.txt"
        '
        'cmdBrowsePC3
        '
        Me.cmdBrowsePC3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowsePC3.Location = New System.Drawing.Point(441, 143)
        Me.cmdBrowsePC3.Name = "cmdBrowsePC3"
        Me.cmdBrowsePC3.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowsePC3.TabIndex = 9
        Me.cmdBrowsePC3.Text = "Browse PC"
        '
        'txtSPVpath3
        '
        Me.txtSPVpath3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath3.Location = New System.Drawing.Point(16, 172)
        Me.txtSPVpath3.Name = "txtSPVpath3"
        Me.txtSPVpath3.Size = New System.Drawing.Size(417, 20)
        Me.txtSPVpath3.TabIndex = 10
        Me.txtSPVpath3.Tag = "SPDir3.txt"
        '
        'cmdBrowseSP3
        '
        Me.cmdBrowseSP3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSP3.Location = New System.Drawing.Point(441, 171)
        Me.cmdBrowseSP3.Name = "cmdBrowseSP3"
        Me.cmdBrowseSP3.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowseSP3.TabIndex = 11
        Me.cmdBrowseSP3.Text = "Browse Smartphone"
        '
        'txtPCdir4
        '
        Me.txtPCdir4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCdir4.Location = New System.Drawing.Point(16, 208)
        Me.txtPCdir4.Name = "txtPCdir4"
        Me.txtPCdir4.Size = New System.Drawing.Size(417, 20)
        Me.txtPCdir4.TabIndex = 12
        Me.txtPCdir4.Tag = "PCDir4.txt"
        '
        'cmdBrowsePC4
        '
        Me.cmdBrowsePC4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowsePC4.Location = New System.Drawing.Point(441, 207)
        Me.cmdBrowsePC4.Name = "cmdBrowsePC4"
        Me.cmdBrowsePC4.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowsePC4.TabIndex = 13
        Me.cmdBrowsePC4.Text = "Browse PC"
        '
        'txtSPVpath4
        '
        Me.txtSPVpath4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath4.Location = New System.Drawing.Point(16, 236)
        Me.txtSPVpath4.Name = "txtSPVpath4"
        Me.txtSPVpath4.Size = New System.Drawing.Size(417, 20)
        Me.txtSPVpath4.TabIndex = 14
        Me.txtSPVpath4.Tag = "SPDir4.txt"
        '
        'cmdBrowseSP4
        '
        Me.cmdBrowseSP4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSP4.Location = New System.Drawing.Point(441, 235)
        Me.cmdBrowseSP4.Name = "cmdBrowseSP4"
        Me.cmdBrowseSP4.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowseSP4.TabIndex = 15
        Me.cmdBrowseSP4.Text = "Browse Smartphone"
        '
        'txtPCdir5
        '
        Me.txtPCdir5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPCdir5.Location = New System.Drawing.Point(16, 272)
        Me.txtPCdir5.Name = "txtPCdir5"
        Me.txtPCdir5.Size = New System.Drawing.Size(417, 20)
        Me.txtPCdir5.TabIndex = 16
        Me.txtPCdir5.Tag = "PCDir5.txt"
        '
        'cmdBrowsePC5
        '
        Me.cmdBrowsePC5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowsePC5.Location = New System.Drawing.Point(441, 271)
        Me.cmdBrowsePC5.Name = "cmdBrowsePC5"
        Me.cmdBrowsePC5.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowsePC5.TabIndex = 17
        Me.cmdBrowsePC5.Text = "Browse PC"
        '
        'txtSPVpath5
        '
        Me.txtSPVpath5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSPVpath5.Location = New System.Drawing.Point(16, 300)
        Me.txtSPVpath5.Name = "txtSPVpath5"
        Me.txtSPVpath5.Size = New System.Drawing.Size(417, 20)
        Me.txtSPVpath5.TabIndex = 18
        Me.txtSPVpath5.Tag = "SPDir5.txt"
        '
        'cmdBrowseSP5
        '
        Me.cmdBrowseSP5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowseSP5.Location = New System.Drawing.Point(441, 299)
        Me.cmdBrowseSP5.Name = "cmdBrowseSP5"
        Me.cmdBrowseSP5.Size = New System.Drawing.Size(129, 23)
        Me.cmdBrowseSP5.TabIndex = 19
        Me.cmdBrowseSP5.Text = "Browse Smartphone"
        '
        'frmDirectories
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(586, 336)
        Me.Controls.Add(Me.txtpcdir1)
        Me.Controls.Add(Me.cmdBrowsePC1)
        Me.Controls.Add(Me.txtSPVpath1)
        Me.Controls.Add(Me.cmdBrowseSP1)
        Me.Controls.Add(Me.txtPCdir2)
        Me.Controls.Add(Me.cmdBrowsePC2)
        Me.Controls.Add(Me.txtSPVpath2)
        Me.Controls.Add(Me.cmdBrowseSP2)
        Me.Controls.Add(Me.txtPCdir3)
        Me.Controls.Add(Me.cmdBrowsePC3)
        Me.Controls.Add(Me.txtSPVpath3)
        Me.Controls.Add(Me.cmdBrowseSP3)
        Me.Controls.Add(Me.txtPCdir4)
        Me.Controls.Add(Me.cmdBrowsePC4)
        Me.Controls.Add(Me.txtSPVpath4)
        Me.Controls.Add(Me.cmdBrowseSP4)
        Me.Controls.Add(Me.txtPCdir5)
        Me.Controls.Add(Me.cmdBrowsePC5)
        Me.Controls.Add(Me.txtSPVpath5)
        Me.Controls.Add(Me.cmdBrowseSP5)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmDirectories"
        Me.Text = "Additional Directories"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents txtpcdir1 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowsePC1 As System.Windows.Forms.Button
    Public WithEvents txtSPVpath1 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseSP1 As System.Windows.Forms.Button
    Public WithEvents txtPCdir2 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowsePC2 As System.Windows.Forms.Button
    Public WithEvents txtSPVpath2 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseSP2 As System.Windows.Forms.Button
    Public WithEvents txtPCdir3 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowsePC3 As System.Windows.Forms.Button
    Public WithEvents txtSPVpath3 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseSP3 As System.Windows.Forms.Button
    Public WithEvents txtPCdir4 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowsePC4 As System.Windows.Forms.Button
    Public WithEvents txtSPVpath4 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseSP4 As System.Windows.Forms.Button
    Public WithEvents txtPCdir5 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowsePC5 As System.Windows.Forms.Button
    Public WithEvents txtSPVpath5 As System.Windows.Forms.TextBox
    Public WithEvents cmdBrowseSP5 As System.Windows.Forms.Button
#End Region 
End Class
