Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' The "Additional Directories" window: five pairs of a PC folder and a Smartphone folder, which
''' Synchronize reads back from PCDir1-5.txt and SPDir1-5.txt.
''' </summary>
Friend Class frmDirectories
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmDirectories
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmDirectories
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmDirectories()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmDirectories)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	''' <summary>
	''' Browse PC: the folder the picker gives goes into the pair's PC box, which saves it.
	''' </summary>
	Private Sub cmdBrowsePC_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowsePC1.Click, cmdBrowsePC2.Click, cmdBrowsePC3.Click, cmdBrowsePC4.Click, cmdBrowsePC5.Click
		Dim Boxes() As System.Windows.Forms.TextBox = {txtpcdir1, txtPCdir2, txtPCdir3, txtPCdir4, txtPCdir5}
		Dim Buttons() As System.Windows.Forms.Button = {cmdBrowsePC1, cmdBrowsePC2, cmdBrowsePC3, cmdBrowsePC4, cmdBrowsePC5}
		Boxes(System.Array.IndexOf(Buttons, eventSender)).Text = Form1.DefInstance.BrowseForFolder(Me)
	End Sub
	
	''' <summary>
	''' Browse Smartphone: this window stays disabled while the pair's device browser is open; the
	''' browser's Closing enables it again.
	''' </summary>
	Private Sub cmdBrowseSP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSP1.Click, cmdBrowseSP2.Click, cmdBrowseSP3.Click, cmdBrowseSP4.Click, cmdBrowseSP5.Click
		Me.Enabled = False
		If eventSender Is cmdBrowseSP1 Then
			frmSphonedir2.DefInstance.Show()
		ElseIf eventSender Is cmdBrowseSP2 Then
			frmSphonedir3.DefInstance.Show()
		ElseIf eventSender Is cmdBrowseSP3 Then
			frmSphonedir4.DefInstance.Show()
		ElseIf eventSender Is cmdBrowseSP4 Then
			frmSphonedir5.DefInstance.Show()
		Else
			frmSphonedir6.DefInstance.Show()
		End If
	End Sub
	
	''' <summary>
	''' Saves a box's text to its file (the box's Tag) in the program's folder, the way Form1 saves
	''' PCDir.txt, and sets the box back to what the file holds.
	''' </summary>
	Private Sub txtDir_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtpcdir1.TextChanged, txtPCdir2.TextChanged, txtPCdir3.TextChanged, txtPCdir4.TextChanged, txtPCdir5.TextChanged, txtSPVpath1.TextChanged, txtSPVpath2.TextChanged, txtSPVpath3.TextChanged, txtSPVpath4.TextChanged, txtSPVpath5.TextChanged
		Dim Box As System.Windows.Forms.TextBox = eventSender
		Dim Line As Object
		
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\" & Box.Tag, OpenMode.Output)
		WriteLine(1, Box.Text)
		FileClose(1)
		
		FileOpen(1, VB6.GetPath & "\" & Box.Tag, OpenMode.Input)
		Input(1, Line)
		FileClose(1)
		
		Box.Text = Line
	End Sub
	
	''' <summary>
	''' The close box hides the window, so the boxes keep what Form1_Load put in them; exiting the
	''' program still ends it.
	''' </summary>
	Private Sub frmDirectories_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		If eventArgs.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
			eventArgs.Cancel = True
			Me.Hide()
		End If
	End Sub
End Class
