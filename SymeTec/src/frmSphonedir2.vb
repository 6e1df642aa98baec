' Browses a connected smartphone's file system through the SregoCETPx1 control, listing in
' lstFiles the entries whose directory flag is zero. Browse lists the device root. Double-clicking
' an entry that starts with "\" opens it, enables Up, copies the path to frmDirectories, and
' stores it in SPDir1.txt. Up drops the last path segment and lists again. txtSphonePath holds the
' current folder that these handlers share. DefInstance gives other code one shared form.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmSphonedir2
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' Only the first instance can become the default: the one DefInstance is building, or the
		' start-up form.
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
	
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmSphonedir2
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSphonedir2
		Get
			' A default instance that was closed and disposed is replaced, so callers never get a
			' disposed form.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' This flag tells the constructor to register the new form as the default
				' instance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSphonedir2()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub frmSphonedir2_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
	End Sub
	
	Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
		Dim strRoot As String
		Dim aryFileNames As Object
		Dim intItemCount As Object
		Dim aryIsDir As Object
		Dim lCntr As Integer
		Dim message As System.Exception
		
		Try
			
			strRoot = "*.*"
			
			lstFiles.Items.Clear()
			
			' GetFileList returns False on failure. On success it fills the name array, the flag
			' array and the count, which the loop reads from index 0 to count minus 1.
			If SregoCETPx1.GetFileList(strRoot, aryFileNames, aryIsDir, intItemCount) Then
				
				For lCntr = 0 To intItemCount - 1
					If (aryIsDir(lCntr)) = 0 Then
						lstFiles.Items.Add((aryFileNames(lCntr)))
					End If
				Next lCntr
				' A blank entry ends the listing. The double-click handler ignores it because it
				' does not start with "\".
				lstFiles.Items.Add("")
				
			Else
				
				lstFiles.Items.Add("Unable to Get File List.")
				lstFiles.Items.Add("Make sure device is properly connected.")
				
			End If
			
			
		Catch message
			' Any exception raised while listing is reported as a connection problem instead of
			' being rethrown.
			MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
			
			
		End Try
		
	End Sub
	
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		frmSphonedir2.DefInstance.Close()
	End Sub
	
	Private Sub frmSphonedir2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Up starts disabled and is enabled only after a folder is opened by double-clicking.
		cmdUp.Enabled = False
		
		
	End Sub
	
	
	Private Sub lstFiles_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.DoubleClick
		
		' Only a device folder, a path from its root, is opened and saved: not the blank entry,
		' the connection messages, nor a double click where nothing is selected.
		If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
		cmdUp.Enabled = True
		
		Dim strPath As String
		Dim strRoot As String
		Dim aryFileNames As Object
		Dim intItemCount As Object
		Dim aryIsDir As Object
		Dim lCntr As Integer
		Dim PathRetrieve As Object
		
		' Doubled separators are collapsed so that appending "\*.*" gives a single-separator
		' pattern.
		strPath = Replace(lstFiles.Text, "\\", "\")
		
		txtSphonePath.Text = Replace(strPath, "\\", "\")
		
		frmDirectories.DefInstance.txtSPVpath1.Text = txtSphonePath.Text
		
		strRoot = txtSphonePath.Text
		
		strRoot = Replace(strRoot, "\\", "\")
		
		lstFiles.Items.Clear()
		
		If SregoCETPx1.GetFileList(strRoot & "\*.*", aryFileNames, aryIsDir, intItemCount) Then

			For lCntr = 0 To intItemCount - 1
				If (aryIsDir(lCntr)) = 0 Then
					lstFiles.Items.Add((aryFileNames(lCntr)))
				End If
			Next lCntr
			lstFiles.Items.Add("")
		Else
			
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
			
		End If
		
		'this writes the saved directory to file
		FileClose(1)
		frmDirectories.DefInstance.txtSPVpath1.Text = txtSphonePath.Text
		FileOpen(1, VB6.GetPath & "\SPDir1.txt", OpenMode.Output)
		' WriteLine stores the path as a quoted string. Input reads it back without the quotes, so
		' the round trip returns the same text.
		WriteLine(1, frmDirectories.DefInstance.txtSPVpath1.Text)
		FileClose(1)
		
		'this section retrieves the saved directory from file
		FileOpen(1, VB6.GetPath & "\SPDir1.txt", OpenMode.Input)
		Input(1, PathRetrieve)
		FileClose(1)
		
		'assigns the retrieved to the directory box
		frmDirectories.DefInstance.txtSPVpath1.Text = PathRetrieve
	End Sub
	
	Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
		Dim strCurrentFolder As String
		Dim strPosition As Object
		Dim strPath As String
		
		Dim aryFileNames As Object
		Dim intItemCount As Object
		Dim aryIsDir As Object
		Dim lCntr As Integer
		Dim strRoot As String
		
		strCurrentFolder = txtSphonePath.Text
		' Example: "\Windows\Start Menu" gives position 9, so the prefix is "\Windows\" and the
		' listing pattern is "\Windows\*.*".
		strPosition = InStrRev(strCurrentFolder, "\")
		strPath = Microsoft.VisualBasic.Left(strCurrentFolder, CInt(strPosition))
		
		txtSphonePath.Text = strPath
		
		frmDirectories.DefInstance.txtSPVpath1.Text = txtSphonePath.Text
		
		lstFiles.Items.Clear()
		
		strRoot = Replace(strPath, "\\", "\")
		
		If SregoCETPx1.GetFileList((strRoot & "*.*"), aryFileNames, aryIsDir, intItemCount) Then
			
			For lCntr = 0 To intItemCount - 1
				If (aryIsDir(lCntr)) = 0 Then
					lstFiles.Items.Add((aryFileNames(lCntr)))
				End If
			Next lCntr
			lstFiles.Items.Add("")
		Else
			
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
			
		End If
		
		' When the trimmed prefix is just "\", the root has been reached. For example, "\Windows"
		' gives the prefix "\", which lists "\*.*" and disables Up.
		If txtSphonePath.Text = "\" Then
			cmdUp.Enabled = False
		ElseIf txtSphonePath.Text = "" Then 
			cmdUp.Enabled = False
		Else
			cmdUp.Enabled = True
			
			Dim strStringPosition As Object
			' Drops the trailing backslash, so "\Windows\" is shown as "\Windows". A later Up
			' click can then find the separator before it.
			strStringPosition = Len(strPath) - 1
			
			txtSphonePath.Text = Microsoft.VisualBasic.Left(strPath, CInt(strStringPosition))
			frmDirectories.DefInstance.txtSPVpath1.Text = Microsoft.VisualBasic.Left(strPath, CInt(strStringPosition))
		End If
	End Sub
	
	Private Sub frmSphonedir2_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Re-enables the frmDirectories default instance when this form closes.
		frmDirectories.DefInstance.Enabled = True
	End Sub
	
	Private Sub lstFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFiles.SelectedIndexChanged
		
	End Sub
End Class
