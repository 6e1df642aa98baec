' A dialog for browsing folders on a connected device: each listing comes from
' SregoCETPx1.GetFileList and is shown in lstFiles, and selecting an entry that starts with a
' backslash opens that folder. txtSphonePath holds the current device path. Opening a folder or
' going up copies that path into the owning Form1's txtSPVpath. The selection handler also stores
' the path in SPDir.txt. The Up button starts disabled and is only enabled once a folder has been
' opened.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frmSphoneDir
	Inherits System.Windows.Forms.Form
	
	Private Sub frmSphoneDir_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
	End Sub
	
	''' <summary>
	''' Lists the "*.*" pattern with no folder prefix. Any exception from the listing call shows a
	''' connection prompt in place of the two message lines.
	''' </summary>
	Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
        Dim filename As Object
        Dim lCount As Object
        Dim Path As String
        Dim i As Integer
        Dim Attr As Object

        Try
            Path = "*.*"

            ' get a directory listing
            lstFiles.Items.Clear()
            ' GetFileList fills parallel arrays of names and attribute values, and lCount holds
            ' the entry count. Only entries whose attribute value is 0 are listed.
            If (SregoCETPx1.GetFileList(Path, filename, Attr, lCount) = True) Then
                For i = 0 To lCount - 1
                    If Attr(i) = 0 Then
                        lstFiles.Items.Add(filename(i))
                    End If
                Next i

                lstFiles.Items.Add("")
            Else
                lstFiles.Items.Add("Unable to Get File List.")
                lstFiles.Items.Add("Make sure device is properly connected.")
            End If

        Catch eX As Exception
            MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
        End Try
	End Sub
	
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' Up stays disabled until a folder has been opened from the list.
	''' </summary>
	Private Sub frmSphoneDir_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		cmdUp.Enabled = False
	End Sub
	
	Private Sub lstFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.SelectedIndexChanged
        Dim SelectedDir As String

        Dim filename As Object
        Dim currdirectory As Object
        Dim lCount As Object
        Dim i As Integer
        Dim ListDir As String
        Dim Line As Object

        ' Only a device folder, a path from its root, is opened and saved: not the blank entry,
        ' the connection messages, nor the empty selection that clearing the list leaves.
        If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
        cmdUp.Enabled = True
        ' The owner must be a Form1: a missing owner makes the later text assignments throw, and
        ' another form type fails the conversion.
        Dim mainform As Form1 = Me.Owner

        ' The selected item's text is used as the full device path. Doubled backslashes are
        ' collapsed, so "\\Storage" becomes "\Storage".
        SelectedDir = Replace(lstFiles.Text, "\\", "\")

        txtSphonePath.Text = Replace(SelectedDir, "\\", "\")
        mainform.txtSPVpath.Text = txtSphonePath.Text

        mainform.txtSPVpath.Text = SelectedDir

        ListDir = Replace(txtSphonePath.Text, "\\", "\")

        lstFiles.Items.Clear()
        ' Builds the listing pattern from the opened path, e.g. "\Storage" gives "\Storage\*.*".
        If (SregoCETPx1.GetFileList(ListDir & "\*.*", filename, currdirectory, lCount) = True) Then
            For i = 0 To lCount - 1
                If currdirectory(i) = 0 Then
                    lstFiles.Items.Add(filename(i))
                End If
            Next i

            ' A trailing blank item ends the listing; selecting it opens nothing.
            lstFiles.Items.Add("")
        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")
        End If

        ' Closes file number 1 first so the FileOpen below can reuse that number.
        FileClose(1)
        mainform.txtSPVpath.Text = txtSphonePath.Text

        ' WriteLine stores the path as a quoted string in SPDir.txt, in the folder VB6.GetPath
        ' returns. Input then reads it back without the quotes, so the owner's field ends up
        ' holding the path as stored in the file.
        FileOpen(1, VB6.GetPath & "\SPDir.txt", OpenMode.Output)
        WriteLine(1, mainform.txtSPVpath.Text)
        FileClose(1)

        FileOpen(1, VB6.GetPath & "\SPDir.txt", OpenMode.Input)
        Input(1, Line)
        FileClose(1)
        mainform.txtSPVpath.Text = Line

	End Sub
	
	''' <summary>
	''' Goes up one level. For "\Storage\Docs", InStrRev finds the last backslash at position 9, so
	''' "\Storage\" is listed as "\Storage\*.*", and the trailing backslash is then dropped, leaving
	''' "\Storage".
	''' </summary>
	Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        Dim filename As Object
        Dim lCount As Object
        Dim Path As String
        Dim nAttr As Object
        Dim i As Integer
        Dim newLen As Object
        Dim TempPath As String

        Dim Lastdir As Object
        Dim dirname As String

        Dim mainform As Form1 = Me.Owner

        dirname = txtSphonePath.Text


        ' With no backslash at all, InStrRev returns 0, so TempPath is empty, the bare "*.*"
        ' pattern is listed and Up is disabled below.
        Lastdir = InStrRev(dirname, "\")
        TempPath = VB.Left(dirname, Lastdir)
        txtSphonePath.Text = TempPath
        mainform.txtSPVpath.Text = txtSphonePath.Text

        lstFiles.Items.Clear()
        Path = Replace(TempPath, "\\", "\")

        If (SregoCETPx1.GetFileList(Path & "*.*", filename, nAttr, lCount) = True) Then
            For i = 0 To lCount - 1
                If nAttr(i) = 0 Then
                    lstFiles.Items.Add(filename(i))

                End If
            Next i

            lstFiles.Items.Add("")
        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")
        End If

        ' Reaching the root, e.g. "\Storage" cut to "\", disables Up and leaves the text as "\".
        If txtSphonePath.Text = "\" Then
            cmdUp.Enabled = False
        ElseIf txtSphonePath.Text = "" Then
            cmdUp.Enabled = False
        Else
            cmdUp.Enabled = True

            ' Dropping the trailing backslash keeps the path in the same form the selection
            ' handler stores, with no backslash at the end.
            newLen = Len(TempPath) - 1
            txtSphonePath.Text = VB.Left(TempPath, newLen)
            mainform.txtSPVpath.Text = VB.Left(TempPath, newLen)


        End If

	End Sub
	
	Private Sub frmSphoneDir_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
	End Sub
	''' <summary>
	''' When the DefInstance getter is building the form, the new object becomes the default
	''' instance. Otherwise it becomes the default only when this form type declares the program's
	''' entry point.
	''' </summary>
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the entry-point lookup is ignored, so construction still
				' reaches InitializeComponent.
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
	
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	' The following code was added to make the upgrade
	' form work as the VB6 version.
	'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

	Private Shared m_vb6FormDefInstance As frmSphoneDir
	''' <summary>
	''' Set only while DefInstance constructs a replacement, telling the constructor to register
	''' itself.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSphoneDir
		Get
			' A fresh form is created when there is none or the previous one was disposed, for
			' example after it was closed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSphoneDir
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSphoneDir)
			m_vb6FormDefInstance = Value
		End Set
	End Property
End Class
