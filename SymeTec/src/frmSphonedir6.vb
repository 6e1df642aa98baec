Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frmSphonedir6
    Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As frmSphonedir6
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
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

    Public Shared Property DefInstance() As frmSphonedir6
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSphonedir6()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSphonedir6)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Private Sub cmdBrowseSphone_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBrowseSphone.Click
        On Error GoTo ErrHandler
        Dim strFiletoFind As String
        Dim strFileName, varCount, varAttribute As Object
        Dim i As Integer
        strFiletoFind = "*.*"
        lstFiles.Items.Clear()
        If SregoCETPx1.GetFileList(strFiletoFind, strFileName, varAttribute, varCount) = True Then
            For i = 0 To varCount - 1
                If varAttribute(i) = 0 Then
                    lstFiles.Items.Add(strFileName(i))
                End If
            Next
            lstFiles.Items.Add("")
        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")
        End If
        Exit Sub
ErrHandler:
        MsgBox("Please Ensure Your Smartphone Device Is Connected To Your PC")
    End Sub
    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
        frmSphonedir6.DefInstance.Close()
    End Sub
    Private Sub frmSphonedir6_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        cmdUp.Enabled = False
    End Sub
    Private Sub lstFiles_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFiles.SelectedIndexChanged


        ' Only a device folder, a path from its root, is opened and saved: not the blank entry,
        ' the connection messages, nor the empty selection that clearing the list leaves.
        If Mid(lstFiles.Text, 1, 1) <> "\" Then Exit Sub
        cmdUp.Enabled = True
        Dim SelectedDir, strDir As String
        Dim strFileName, varCount, varAttribute As Object
        Dim i As Integer
        Dim Line As Object
        SelectedDir = Replace(lstFiles.Text, "\\", "\")
        txtSphonePath.Text = Replace(SelectedDir, "\\", "\")
        frmDirectories.DefInstance.txtSPVpath5.Text = txtSphonePath.Text 'Pass to Directory Form
        strDir = Replace(txtSphonePath.Text, "\\", "\")

        lstFiles.Items.Clear()
        If SregoCETPx1.GetFileList(strDir & "\*.*", strFileName, varAttribute, varCount) = True Then
            For i = 0 To varCount - 1
                If varAttribute(i) = 0 Then
                    lstFiles.Items.Add(strFileName(i))
                End If
            Next
            lstFiles.Items.Add("")
        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")
        End If

        FileClose(1) '1 is the common designator for the directory File
        frmDirectories.DefInstance.txtSPVpath5.Text = txtSphonePath.Text 'Pass to Directory Form

        FileOpen(1, (GetPath & "\SPDir5.txt"), OpenMode.Output) 'Open File for Output (Write)
        WriteLine(1, (frmDirectories.DefInstance.txtSPVpath5.Text)) 'Write the path to the open File.
        FileClose(1) '1 is the common designator for the directory File

        FileOpen(1, (GetPath & "\SPDir5.txt"), OpenMode.Input) 'Open File for Input (Read)
        Input(1, Line) 'Read first value in open File
        FileClose(1) '1 is the common designator for the directory File
        frmDirectories.DefInstance.txtSPVpath5.Text = Line 'Pass to Directory Form

    End Sub
    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        Dim strFilePath, strDir As String
        Dim strFileName, varCount, varAttribute As Object
        Dim i As Integer
        Dim varNum As Object
        strFilePath = txtSphonePath.Text
        varNum = InStrRev(strFilePath, "\", , vbBinaryCompare)
        Dim newString As String = Microsoft.VisualBasic.Left(strFilePath, varNum)
        txtSphonePath.Text = newString

        frmDirectories.DefInstance.txtSPVpath5.Text = txtSphonePath.Text 'Pass to Directory Form
        lstFiles.Items.Clear()
        strDir = Replace(newString, "\\", "\")
        If SregoCETPx1.GetFileList(strDir & "*.*", strFileName, varAttribute, varCount) = True Then
            For i = 0 To varCount - 1
                If varAttribute(i) = 0 Then
                    lstFiles.Items.Add(strFileName(i))
                End If
            Next
            lstFiles.Items.Add("")
        Else
            lstFiles.Items.Add("Unable to Get File List.")
            lstFiles.Items.Add("Make sure device is properly connected.")
        End If
        'Continue Changing Directory given existing path
        If txtSphonePath.Text = "\" Then
            cmdUp.Enabled = False
        ElseIf txtSphonePath.Text = "" Then
            cmdUp.Enabled = False
        Else
            cmdUp.Enabled = True
            varNum = Len(newString) - 1 'Length of string, less the trailing backslash
            txtSphonePath.Text = Microsoft.VisualBasic.Left(newString, CInt(varNum))
            frmDirectories.DefInstance.txtSPVpath5.Text = Microsoft.VisualBasic.Left(newString, CInt(varNum)) 'Pass to Directory Form

        End If
    End Sub
    Private Sub frmSphonedir6_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        frmDirectories.DefInstance.Enabled = True
    End Sub
End Class
