' Lets the user browse the folders of a connected device through SregoCETPx1.GetFileList and saves
' the chosen path. Each listing shows only the entries whose type code is 0, then one blank line.
' Selecting an entry opens it as a folder, and cmdUp moves to its parent. Each move copies the
' path into frmDirectories.DefInstance.txtSPVpath2. A selection also writes the path to SPDir2.txt
' under GetPath and reads it back. The shared DefInstance gives other forms one reusable copy of
' this form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility.VB6
Friend Class frmSphonedir3
	Inherits System.Windows.Forms.Form
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmSphonedir3
	Private Shared m_InitializingDefInstance As Boolean

	Public Sub New()
		MyBase.New()
		' The flag is set only while the DefInstance getter is building a form, so that new form
		' registers itself as the default. Otherwise only a start-up form claims the slot.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Public Shared Property DefInstance() As frmSphonedir3
		Get
			' A closed form is disposed, so the next access after Close builds a fresh form
			' instead of returning the dead one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSphonedir3()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSphonedir3)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private Sub frmSphonedir3_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
	End Sub
	
	Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
		Try
			Dim strFiles As Object
			Dim strFilters As String
			Dim lngFileType As Object
			Dim lngFileCount As Object
			Dim j As Integer
			
			
			' Lists the device root. The later handlers list a given folder by appending "\*.*" or
			' "*.*".
			strFilters = "*.*"
			lstFiles.Items.Clear() 'erase lstFiles
			
			If SregoCETPx1.GetFileList(strFilters, strFiles, lngFileType, lngFileCount) Then
				For j = 0 To lngFileCount - 1
					' Only entries with type code 0 are listed. The blank entry added after them
					' is skipped on selection because it does not start with "\".
					If lngFileType(j) = 0 Then
						lstFiles.Items.Add(strFiles(j))
					End If
				Next j
				lstFiles.Items.Add("")
			Else
				lstFiles.Items.Add("Unable to Get File List.")
				lstFiles.Items.Add("Make sure device is properly connected.")
			End If
			
		Catch excep As System.Exception
			MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
		End Try
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Closes whichever form DefInstance holds, which raises the Closing handler below.
		DefInstance.Close()
	End Sub
	
	Private Sub frmSphonedir3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		cmdUp.Enabled = False
	End Sub
	
	Private Sub lstFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.SelectedIndexChanged
		' Only a device folder, a path from its root, is opened and saved: not the blank entry,
		' the connection messages, nor the empty selection that clearing the list leaves.
		If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
		cmdUp.Enabled = True
		
		Dim strDir As String
		Dim strFiles As Object
		Dim strFilters As String
		Dim lngFileType As Object
		Dim lngFileCount As Object
		Dim j As Integer
		Dim strtext As Object
		
		strDir = lstFiles.Text
		' Collapses doubled backslashes, so "\\Windows" becomes "\Windows" before it is shown and
		' used as the listing path.
		strDir = Replace(strDir, "\\", "\")
		txtSphonePath.Text = Replace(strDir, "\\", "\")
		frmDirectories.DefInstance.txtSPVpath2.Text = txtSphonePath.Text
		strFilters = Replace(txtSphonePath.Text, "\\", "\")
		
		lstFiles.Items.Clear() 'erase lstFiles
		If SregoCETPx1.GetFileList(strFilters & "\*.*", strFiles, lngFileType, lngFileCount) Then
			For j = 0 To lngFileCount - 1
				If lngFileType(j) = 0 Then
					lstFiles.Items.Add(strFiles(j))
				End If
			Next j
			lstFiles.Items.Add("")
		Else
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
		End If
		
		' Start a New File for writing
		
		FileClose(1)
        frmDirectories.DefInstance.txtSPVpath2.Text = txtSphonePath.Text
		' Output mode truncates SPDir2.txt. WriteLine stores the path as a quoted string, and
		' Input reads it back without the quotes.
		FileOpen(1, GetPath & "\SPDir2.txt", OpenMode.Output)
        WriteLine(1, frmDirectories.DefInstance.txtSPVpath2.Text)
		FileClose(1)
		
		FileOpen(1, GetPath & "\SPDir2.txt", OpenMode.Input)
		Input(1, strtext)  ' Read data.
		FileClose(1)
		' Display data.
		
        frmDirectories.DefInstance.txtSPVpath2.Text = strtext
	End Sub
	
	Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
		Dim strFolder As String
		Dim strParent As String
		Dim varSlash As Object
		Dim strListDir As String
		Dim strFiles As Object
		Dim varNewLen As Object
		Dim lngFileType As Object
		Dim lngFileCount As Object
		Dim j As Integer
		
		strFolder = txtSphonePath.Text
		
		' Keeps everything up to and including the last "\". For "\Windows\Fonts" the slash is at
		' 9, so the parent is "\Windows\" and the listing uses "\Windows\*.*". With no "\" at all,
		' InStrRev returns 0 and the parent is "".
		varSlash = InStrRev(strFolder, "\")
		strParent = Strings.Left(strFolder, (varSlash))
		txtSphonePath.Text = strParent
        frmDirectories.DefInstance.txtSPVpath2.Text = txtSphonePath.Text
		lstFiles.Items.Clear() 'erase lstFiles
		strListDir = Replace(strParent, "\\", "\")
		If SregoCETPx1.GetFileList(strListDir & "*.*", strFiles, lngFileType, lngFileCount) Then
			For j = 0 To lngFileCount - 1
				If lngFileType(j) = 0 Then
					lstFiles.Items.Add(strFiles(j))
				End If
			Next j
			lstFiles.Items.Add("")
		Else
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
		End If
		
		' At the root "\" or an empty path there is no parent left to go to, so Up is disabled.
		If txtSphonePath.Text = "\" Then
			cmdUp.Enabled = False
            	
		ElseIf txtSphonePath.Text = "" Then 
			cmdUp.Enabled = False
		Else
			cmdUp.Enabled = True     
			
			' Drops the trailing "\". "\Windows\" (length 9) becomes "\Windows", the same form a
			' selection stores, so the next Up finds the right slash.
			varNewLen = Len(strParent) - 1
			txtSphonePath.Text = Strings.Left(strParent, varNewLen)
            frmDirectories.DefInstance.txtSPVpath2.Text = Strings.Left(strParent, varNewLen)
		End If
	End Sub
	
	Private Sub frmSphonedir3_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Makes frmDirectories accept input again once this browser closes.
		frmDirectories.DefInstance.Enabled = True
	End Sub
End Class
