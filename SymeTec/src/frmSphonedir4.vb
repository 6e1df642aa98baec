' Browses folders on a connected device through SregoCETPx1.GetFileList, listing entries in
' lstFiles and keeping the current folder in txtSphonePath. Picking a folder entry opens it, and
' cmdUp moves to its parent. Each move copies the path into txtSPVpath3 on frmDirectories' shared
' instance. Opening a folder also writes the path to SPDir3.txt in the application folder and
' reads it back. The shared default instance is built on demand by DefInstance and closed by
' Command1, and closing re-enables frmDirectories.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class frmSphonedir4
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' An instance becomes the shared default only while DefInstance is building it, or when it
		' is the first instance of the start-up form; any reflection failure is swallowed, leaving
		' no default.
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
	Private Shared m_vb6FormDefInstance As frmSphonedir4
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSphonedir4
		Get
			' A closed form is disposed, so the next access builds a fresh form; the flag makes
			' the constructor register that new instance as the default.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSphonedir4
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSphonedir4)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
	
	Private Sub frmSphonedir4_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
	End Sub
	
	
	Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
		
		Dim cnt As Object
		Dim Pattern As String
		Dim iArray As Object
		Dim i As Integer
		Dim oArray As Object
		
		' Any runtime error from the device call or the list jumps to err_path, which shows a
		' message instead of raising.
		On Error GoTo err_path
		
		' get smartphone data
		Pattern = "*.*"
		
		lstFiles.Items.Clear()
		
		' The name and flag arrays are read in parallel up to cnt, and only entries whose flag is
		' zero are listed.
		If SregoCETPx1.GetFileList(Pattern, oArray, iArray, cnt) Then
			For i = 0 To CInt(cnt - 1)
				If iArray(i) = 0 Then
					lstFiles.Items.Add(oArray(i))
				End If
			Next 
			
			' The blank trailing entry does nothing when selected, because the selection handler
			' ignores text not starting with a backslash.
			lstFiles.Items.Add("")
			
		Else
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
			
		End If
		
		Exit Sub
		
err_path: 
		MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
		Exit Sub
		
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		' Closes the shared default instance, which is this form only when it was shown through
		' DefInstance.
		DefInstance.Close()
	End Sub
	
	Private Sub frmSphonedir4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Up stays off until a folder has been opened.
		cmdUp.Enabled = False
	End Sub
	
	Private Sub lstFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.SelectedIndexChanged

        Dim SelectedDir As String
        Dim ListDir As String
        Dim cnt As Object
        Dim filestring As Object
        Dim iArray As Object
        Dim i As Integer
        Dim oArray As Object

		
		' Only a device folder, a path from its root, is opened and saved: not the blank entry,
		' the connection messages, nor the empty selection that clearing the list leaves.
		If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
		cmdUp.Enabled = True
		
		' Collapses doubled separators, so "\\Temp" becomes "\Temp" before it is shown and listed.
		SelectedDir = Replace(lstFiles.Text, "\\", "\")
		txtSphonePath.Text = Replace(SelectedDir, "\\", "\")
		
		frmDirectories.DefInstance.txtSPVpath3.Text = txtSphonePath.Text
		
		ListDir = Replace(txtSphonePath.Text, "\\", "\")
		
		lstFiles.Items.Clear()
		
		' The selected entry is used as the folder to open.
		If SregoCETPx1.GetFileList(ListDir & "\*.*", oArray, iArray, cnt) Then
			For i = 0 To CInt(cnt - 1)
				If iArray(i) = 0 Then
					lstFiles.Items.Add(oArray(i))
				End If
			Next 
			
			lstFiles.Items.Add("")
			
		Else
			lstFiles.Items.Add("Unable to Get File List.")
			lstFiles.Items.Add("Make sure device is properly connected.")
			
		End If
		
		' Releases file number 1 in case it is still open, so the FileOpen calls below can claim
		' it.
		FileClose(1)
		
		
		
		frmDirectories.DefInstance.txtSPVpath3.Text = txtSphonePath.Text
		
		' WriteLine stores the path as a quoted string, and Input strips the quotes, so
		' txtSPVpath3 ends with the same text the file holds.
		FileOpen(1, VB6.GetPath & "\SPDir3.txt", OpenMode.Output)
		WriteLine(1, frmDirectories.DefInstance.txtSPVpath3.Text)
		FileClose(1)
		
		FileOpen(1, VB6.GetPath & "\SPDir3.txt", OpenMode.Input)
		Input(1, filestring)
		FileClose(1)
		
		frmDirectories.DefInstance.txtSPVpath3.Text = filestring
	End Sub

    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        '*************************************************************************************
        'Purpose of this procedure is to generate a listing of files and folders on the
        'smartphone.
        '*************************************************************************************



        Dim cnt As Object
        Dim lEnd As Object
        Dim lLen As Object
        Dim iArray As Object
        Dim i As Integer
        Dim oArray As Object
        Dim CurPath As String
        Dim ParentPath As String
        Dim ListDir As String

        ' For "\Temp\Docs", InStrRev gives 6 and ParentPath is "\Temp\"; for "\Temp" it is "\",
        ' and with no backslash it is "".
        CurPath = txtSphonePath.Text
        lEnd = InStrRev(CurPath, "\")
        ParentPath = Microsoft.VisualBasic.Left(CurPath, lEnd)

        txtSphonePath.Text = ParentPath
        frmDirectories.DefInstance.txtSPVpath3.Text = txtSphonePath.Text

        lstFiles.Items.Clear()
        ListDir = Replace(ParentPath, "\\", "\")
        ' ParentPath keeps its trailing backslash, so only "*.*" is appended, as in "\Temp\*.*".
        If SregoCETPx1.GetFileList(ListDir & "*.*", oArray, iArray, cnt) Then
            For i = 0 To CInt(cnt - 1)
                If iArray(i) = 0 Then
                    lstFiles.Items.Add(oArray(i))
                End If
            Next

            lstFiles.Items.Add("")

        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")

        End If

        ' At the root or with no path there is no parent, so Up is disabled.
        If txtSphonePath.Text = ("\") Then
            cmdUp.Enabled = False
        ElseIf txtSphonePath.Text = ("") Then
            cmdUp.Enabled = False
        Else
            cmdUp.Enabled = True
            ' Drops the trailing backslash, turning "\Temp\" (length 6) into "\Temp", so the next
            ' Up finds the right parent.
            lLen = Len(ParentPath) - 1
            txtSphonePath.Text = Microsoft.VisualBasic.Left(ParentPath, lLen)
            frmDirectories.DefInstance.txtSPVpath3.Text = Microsoft.VisualBasic.Left(ParentPath, lLen)
        End If


    End Sub


    Private Sub frmSphonedir4_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
		' Lets the frmDirectories form take input again as this form closes.
		frmDirectories.DefInstance.Enabled = True
	End Sub
End Class
