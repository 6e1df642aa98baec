Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmSphonedir5
	Inherits System.Windows.Forms.Form

	Private Sub frmSphonedir5_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
	End Sub
	Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
		
		Dim sPath As String
		Dim vFiles As Object
		Dim vAttr As Object
		Dim vNumFiles As Object
		
		Dim nCounter As Integer
		
		Try
			sPath = "*.*"
			
			lstFiles.Items.Clear()
			' Only entries whose attribute value is exactly 0 are listed, and a blank entry is
			' added at the end. A failed listing leaves two message lines that can themselves be
			' selected.
			If SregoCETPx1.GetFileList(sPath, vFiles, vAttr, vNumFiles) Then
				For nCounter = 0 To vNumFiles - 1
					If vAttr(nCounter) = 0 Then
						'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
						lstFiles.Items.Add(vFiles(nCounter))
					End If
				Next 
				'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
				lstFiles.Items.Add("")
			Else
				'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
				lstFiles.Items.Add("Unable to Get File List.")
				'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
				lstFiles.Items.Add("Make sure device is properly connected.")
			End If
			
		Catch ex As System.Exception
			VB.MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
		End Try
	End Sub
	

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		frmSphonedir5.DefInstance.Close()
		
	End Sub
	
	Private Sub frmSphonedir5_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Up stays disabled until a folder has been selected.
		cmdUp.Enabled = False
	End Sub
	
	Private Sub lstFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.SelectedIndexChanged
		
		Dim vFiles As Object
		Dim vAttr As Object
		Dim vNumFiles As Object
		
		Dim nCounter As Integer
		Dim strPath As String
		Dim strPath2 As String
		
		' Only a device folder, a path from its root, is opened and saved: not the blank entry,
		' the connection messages, nor the empty selection that clearing the list leaves.
		If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
		cmdUp.Enabled = True
		
		' Change double backslash to single backslash.
		strPath = Replace(lstFiles.Text, "\\", "\")
		txtSphonePath.Text = Replace(strPath, "\\", "\")
		frmDirectories.DefInstance.txtSPVpath4.Text = txtSphonePath.Text
		
		' Change double backslash to single backslash.
		strPath2 = Replace(txtSphonePath.Text, "\\", "\")
		lstFiles.Items.Clear()
		' The selected name is used as a path, for example "\Storage" gives "\Storage\*.*".
		If SregoCETPx1.GetFileList(strPath2 & "\*.*", vFiles, vAttr, vNumFiles) Then
			For nCounter = 0 To vNumFiles - 1
				If vAttr(nCounter) = 0 Then
					'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
					lstFiles.Items.Add(vFiles(nCounter))
				End If
			Next 
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("")
		Else
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("Unable to Get File List.")
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("Make sure device is properly connected.")
		End If
		
		' This frees file number 1 in case it is still open, so the FileOpen below can use that
		' number.
		FileSystem.FileClose(1)
		
		frmDirectories.DefInstance.txtSPVpath4.Text = txtSphonePath.Text
		
		' The path is saved on every selection. Save And Close only closes the form.
		FileSystem.FileOpen(1, VB6.GetPath & "\SPDir4.txt", OpenMode.Output)
		'UPGRADE_WARNING: Couldn't resolve default property of object frmDirectories.txtSPVpath4.Text. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		FileSystem.WriteLine(1, frmDirectories.DefInstance.txtSPVpath4.Text)
		FileSystem.FileClose(1)
		
		' The path is read back through Input, which removes the quotes that WriteLine added. The
		' field then shows the value as the file will give it on later reads.
		FileSystem.FileOpen(1, VB6.GetPath & "\SPDir4.txt", OpenMode.Input)
		Dim Line As Object
		
		FileSystem.Input(1, Line)
		FileSystem.FileClose(1)
		frmDirectories.DefInstance.txtSPVpath4.Text = Line
		
		
	End Sub
	
	Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
		
		Dim ListDir As String
		Dim vFiles As Object
		Dim vAttr As Object
		Dim vNumFiles As Object
		
		Dim nCounter As Integer
		Dim strPath As String
		Dim posChar, charSub As Object
		Dim ParentPath As String
		
		strPath = txtSphonePath.Text
		' InStrRev gives the position of the last backslash, or 0 if there is none. Left keeps up
		' to and including it: "\Storage\Docs" becomes "\Storage\", and "Storage" becomes "".
		posChar = InStrRev(strPath, "\")
		ParentPath = VB.Left(strPath, posChar)
		txtSphonePath.Text = ParentPath
		frmDirectories.DefInstance.txtSPVpath4.Text = txtSphonePath.Text
		
		lstFiles.Items.Clear()
		' Change double backslash to single backslash.
		ListDir = Replace(ParentPath, "\\", "\")
		
		' The parent keeps its trailing backslash, so only "*.*" is appended, for example
		' "\Storage\*.*".
		If SregoCETPx1.GetFileList(ListDir & "*.*", vFiles, vAttr, vNumFiles) Then
			For nCounter = 0 To vNumFiles - 1
				If vAttr(nCounter) = 0 Then
					'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
					lstFiles.Items.Add(vFiles(nCounter))
				End If
			Next 
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("")
		Else
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("Unable to Get File List.")
			'UPGRADE_WARNING: Add() has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B6E-8D36-44949974A5B4"'
			lstFiles.Items.Add("Make sure device is properly connected.")
		End If
		
		' At the root "\" or with no backslash left, there is no parent to go to, so Up is
		' disabled.
		If txtSphonePath.Text = "\" Then
			cmdUp.Enabled = False
		ElseIf txtSphonePath.Text = "" Then 
			cmdUp.Enabled = False
		Else
			cmdUp.Enabled = True
			' This drops the trailing backslash, for example "\Storage\" (9 chars) becomes
			' "\Storage" (8), so a later selection can append "\*.*".
			charSub = Len(ParentPath) - 1
			txtSphonePath.Text = VB.Left(ParentPath, charSub)
			frmDirectories.DefInstance.txtSPVpath4.Text = VB.Left(ParentPath, charSub)
		End If
		
	End Sub
	
	Private Sub frmSphonedir5_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' This form re-enables frmDirectories when it closes, whichever way it is closed.
		frmDirectories.DefInstance.Enabled = True
	End Sub
	''' <summary>
	''' Shared default instance, created on first use of DefInstance and created again once the
	''' previous one is disposed.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmSphonedir5
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSphonedir5
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' This flag tells the constructor that DefInstance is creating it, so the new form
				' registers itself as the default instance.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSphonedir5()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSphonedir5)
			m_vb6FormDefInstance = Value
		End Set
	End Property

    Public Sub New()
        MyBase.New()
        ' A form created directly with New becomes the default only if none exists yet and it is
        ' the start-up form.
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                'UPGRADE_NOTE: Exception was upgraded to System.Exception. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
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
End Class
