' Runs the main form's synchronization commands and keeps its settings. Each of the five SyncDirN
' buttons does the same thing with its own pair of paths. It reads a device path and a PC path
' from the matching text boxes on the frmDirectories default instance. It pulls the device
' folder's files to the PC, then pushes the PC folder's files to the device through SregoCETPx1.
' It reports each step in List1 and the labels, and can append that report to sync.log. Other
' handlers store path text in files, toggle a registry auto-start entry, and show, hide, sync or
' exit from menus.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Mirrors the shell's BROWSEINFO layout for the ANSI SHBrowseForFolder call, with every
	''' pointer and handle held as a 32-bit Integer. Field order and width must match the native
	''' struct exactly.
	''' </summary>
	Private Structure BrowseInfo
		Dim hWndOwner As Integer
		Dim pIDLRoot As Integer
		Dim pszDisplayName As Integer
		Dim lpszTitle As Integer
		Dim ulFlags As Integer
		Dim lpfnCallback As Integer
		Dim lParam As Integer
		Dim iImage As Integer
	End Structure
	''' <summary>
	''' Predefined handle value for HKEY_LOCAL_MACHINE, used as the root for the RegOpenKey calls
	''' below.
	''' </summary>
	Private Const LOCALMACHINE As Integer = &H80000002
	Private Const WM_CLOSE As Integer = &H10
	''' <summary>
	''' Browse-dialog flag that limits selection to file-system folders.
	''' </summary>
	Private Const BIF_RETURNONLYFSDIRS As Integer = &H1
	' FindWindow's names are only read (LPCSTR): passed as plain strings, so that vbNullString goes as NULL.
	Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
	Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
	''' <summary>
	''' ANSI registry calls with Integer handles. Each returns a Win32 error code, which the callers
	''' here do not check.
	''' </summary>
	Private Declare Function RegOpenKey Lib "advapi32.dll" Alias "RegOpenKeyA" (ByVal hKey As Integer, ByVal lpSubKey As String, ByRef phkResult As Integer) As Integer
	Private Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal lpReserved As Integer, ByRef lpType As Integer, ByVal lpData As String, ByRef lpcbData As Integer) As Integer
	Private Declare Function RegSetValueEx Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hKey As Integer, ByVal lpValueName As String, ByVal Reserved As Integer, ByVal dwType As Integer, ByVal lpData As String, ByVal cbData As Integer) As Integer
	Private Declare Function RegDeleteValue Lib "advapi32.dll" Alias "RegDeleteValueA" (ByVal hKey As Integer, ByVal lpValueName As String) As Integer
	Private Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Integer) As Integer
	Private Declare Function SHBrowseForFolder Lib "shell32.dll" Alias "SHBrowseForFolderA" (ByRef lpBrowseInfo As BrowseInfo) As Integer
	''' <summary>
	''' Fills a caller-supplied string buffer with the path for a PIDL. The PIDL from
	''' SHBrowseForFolder is released with CoTaskMemFree.
	''' </summary>
	Private Declare Function SHGetPathFromIDList Lib "shell32.dll" Alias "SHGetPathFromIDListA" (ByVal pidl As Integer, ByVal pszPath As String) As Integer
	Private Declare Sub CoTaskMemFree Lib "ole32.dll" (ByVal pv As Integer)
	''' <summary>
	''' Syncs directory pair 1 in both directions. SyncDir2 to SyncDir5 repeat these steps with text
	''' boxes 2 to 5, so any change here has to be copied into all five.
	''' </summary>
	Private Sub SyncDir1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SyncDir1.Click


		Dim DirectorySource As String
		Dim DeviceDir As String
		Dim I As Short
		Dim Log As Short
		Dim DirectoryTarget As String
		' Clearing first means the optional log holds only this run's four lines: two messages and
		' two blank separators.
		List1.Items.Clear()
		DeviceDir = frmDirectories.DefInstance.txtSPVpath1.Text
		DirectoryTarget = frmDirectories.DefInstance.txtpcdir1.Text
		
		' Builds the wildcard that the pull uses as its source. The bare root "\" already ends in
		' a separator, so it becomes "\*.*", while "\Docs" becomes "\Docs\*.*".
		If DeviceDir = "\" Then
			DirectorySource = DeviceDir & "*.*"
		Else
			DirectorySource = DeviceDir & "\" & "*.*"
		End If
		
		
		' DoEvents lets pending paint messages run, so the cleared labels and the shown progress
		' bar are drawn before the blocking transfer call.
		System.Windows.Forms.Application.DoEvents()
		ProgressBar.Visible = True
		Picture1.Visible = True
		' Blanks both status labels so that a success message from an earlier run does not remain
		' when this run reports nothing.
		Label2.Text = " " 
		Label3.Text = " " 

		System.Windows.Forms.Application.DoEvents()
		' The pull runs before the push, so during the push the PC folder already holds any files
		' just copied from the device. A False result is reported only as "nothing to copy".
		If SregoCETPx1.PullFileEx(DirectorySource, DirectoryTarget, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync From Device Completed Successfully.")
			Label2.Text = "File Sync From Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No files To Copy From The Device")
		End If
		List1.Items.Add("")

		' The PC side gets its wildcard appended here, while DeviceDir is passed as the
		' destination unchanged.
		If SregoCETPx1.PushFileEx(DirectoryTarget & "\*.*", DeviceDir,  "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync To Device Completed Successfully.")
			Label3.Text = "File Sync To Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No Files To Copy To The Device")
		End If
		List1.Items.Add("")
		
		' FreeFile picks an unused file number. Append mode creates sync.log in the application
		' folder if needed and adds to its end. WriteLine writes each list item as a quoted
		' string, so blank separators are stored as "".
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			Log = FreeFile()
			FileOpen(Log, VB6.GetPath & "\sync.log", OpenMode.Append)
			For I = 0 To List1.Items.Count - 1
				WriteLine(Log, VB6.GetItemString(List1, I))
			Next 
			FileClose(Log)
		End If

		' Resets the progress bar and hides Picture1 once both directions are done. The progress
		' bar itself stays visible.
		Form1.DefInstance.ProgressBar.Value = 0
		Picture1.Visible = False
ProgressBar.Value = 0

	End Sub
	''' <summary>
	''' Same pull, push and log sequence as SyncDir1, using the second path pair.
	''' </summary>
	Private Sub SyncDir2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SyncDir2.Click

		Dim DirectorySource As String
		Dim DeviceDir As String
		Dim I As Short
		Dim Log As Short
		Dim DirectoryTarget As String
		List1.Items.Clear()
		DeviceDir = frmDirectories.DefInstance.txtSPVpath2.Text

		DirectoryTarget = frmDirectories.DefInstance.txtPCdir2.Text

		If DeviceDir = "\" Then
			DirectorySource = DeviceDir & "*.*"
		Else
			DirectorySource = DeviceDir & "\" & "*.*"
		End If

		System.Windows.Forms.Application.DoEvents()
		ProgressBar.Visible = True
		Picture1.Visible = True
		Label2.Text = " " 
		Label3.Text = " " 
		System.Windows.Forms.Application.DoEvents()
		If SregoCETPx1.PullFileEx(DirectorySource, DirectoryTarget, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync From Device Completed Successfully.")
			Label2.Text = "File Sync From Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No files To Copy From The Device")
		End If
		List1.Items.Add("")

		If SregoCETPx1.PushFileEx(DirectoryTarget & "\*.*", DeviceDir, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync To Device Completed Successfully.")
			Label3.Text = "File Sync To Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No Files To Copy To The Device")
		End If
		List1.Items.Add("")
		
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			Log = FreeFile()
			FileOpen(Log, VB6.GetPath & "\sync.log", OpenMode.Append)
			For I = 0 To List1.Items.Count - 1
				WriteLine(Log, VB6.GetItemString(List1, I))
			Next 
			FileClose(Log)
		End If

		Form1.DefInstance.ProgressBar.Value = 0
		Picture1.Visible = False
		Form1.DefInstance.ProgressBar.Value = 0
		
	End Sub
	''' <summary>
	''' Same sequence as SyncDir1, using the third path pair.
	''' </summary>
	Private Sub SyncDir3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SyncDir3.Click


		Dim DirectorySource As String
		Dim DeviceDir As String
		Dim I As Short
		Dim Log As Short
		Dim DirectoryTarget As String
		List1.Items.Clear()
		DeviceDir = frmDirectories.DefInstance.txtSPVpath3.Text
		DirectoryTarget = frmDirectories.DefInstance.txtPCdir3.Text

		If DeviceDir = "\" Then
			DirectorySource = DeviceDir & "*.*"
		Else
			DirectorySource = DeviceDir & "\" & "*.*"
		End If

		System.Windows.Forms.Application.DoEvents()
		ProgressBar.Visible = True
		Picture1.Visible = True
		Label2.Text = " " 
		Label3.Text = " " 
		System.Windows.Forms.Application.DoEvents()
		If SregoCETPx1.PullFileEx(DirectorySource, DirectoryTarget, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync From Device Completed Successfully.")
			Label2.Text = "File Sync From Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No files To Copy From The Device")
		End If
		List1.Items.Add("")

		If SregoCETPx1.PushFileEx(DirectoryTarget & "\*.*", DeviceDir, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync To Device Completed Successfully.")
			Label3.Text = "File Sync To Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No Files To Copy To The Device")
		End If
		List1.Items.Add("")
		
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			Log = FreeFile()
			FileOpen(Log, VB6.GetPath & "\sync.log", OpenMode.Append)
			For I = 0 To List1.Items.Count - 1
				WriteLine(Log, VB6.GetItemString(List1, I))
			Next 
			FileClose(Log)
		End If

ProgressBar.Value = 0
		Picture1.Visible = False
ProgressBar.Value = 0
		
	End Sub
	''' <summary>
	''' Same sequence as SyncDir1, using the fourth path pair.
	''' </summary>
	Private Sub SyncDir4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SyncDir4.Click


		Dim DirectorySource As String
		Dim DeviceDir As String
		Dim I As Short
		Dim Log As Short
		Dim DirectoryTarget As String
		List1.Items.Clear()
		DeviceDir = frmDirectories.DefInstance.txtSPVpath4.Text
		DirectoryTarget = frmDirectories.DefInstance.txtPCdir4.Text
		
		If DeviceDir = "\" Then
			DirectorySource = DeviceDir & "*.*"
		Else
			DirectorySource = DeviceDir & "\" & "*.*"
		End If

		
		System.Windows.Forms.Application.DoEvents()
		ProgressBar.Visible = True
		Picture1.Visible = True
		Label2.Text = " " 
		Label3.Text = " " 

		System.Windows.Forms.Application.DoEvents()
		If SregoCETPx1.PullFileEx(DirectorySource, DirectoryTarget, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync From Device Completed Successfully.")
			Label2.Text = "File Sync From Device Completed Successfully."

		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No files To Copy From The Device")
		End If
		List1.Items.Add("")
		If SregoCETPx1.PushFileEx(DirectoryTarget & "\*.*", DeviceDir, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync To Device Completed Successfully.")
			Label3.Text = "File Sync To Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No Files To Copy To The Device")
		End If
		List1.Items.Add("")
		
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			Log = FreeFile()
			FileOpen(Log, VB6.GetPath & "\sync.log", OpenMode.Append)
			For I = 0 To List1.Items.Count - 1
				WriteLine(Log, VB6.GetItemString(List1, I))
			Next 
			FileClose(Log)
		End If



		ProgressBar.Value = 0
		Picture1.Visible = False
		ProgressBar.Value = 0
		
	End Sub
	''' <summary>
	''' Same sequence as SyncDir1, using the fifth path pair.
	''' </summary>
	Private Sub SyncDir5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SyncDir5.Click


		Dim DirectorySource As String
		Dim DeviceDir As String
		Dim I As Short
		Dim Log As Short
		Dim DirectoryTarget As String
		List1.Items.Clear()
		DeviceDir = frmDirectories.DefInstance.txtSPVpath5.Text
		DirectoryTarget = frmDirectories.DefInstance.txtPCdir5.Text
		
		If DeviceDir = "\" Then
			DirectorySource = DeviceDir & "*.*"
		Else
			DirectorySource = DeviceDir & "\" & "*.*"
		End If
		

		System.Windows.Forms.Application.DoEvents()
		ProgressBar.Visible = True
		Picture1.Visible = True
		Label2.Text = " " 
		Label3.Text = " " 
		System.Windows.Forms.Application.DoEvents()
		If SregoCETPx1.PullFileEx(DirectorySource, DirectoryTarget, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync From Device Completed Successfully.")
			Label2.Text = "File Sync From Device Completed Successfully."

		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No files To Copy From The Device")
		End If
		List1.Items.Add("")
		If SregoCETPx1.PushFileEx(DirectoryTarget & "\*.*", DeviceDir, "/d") = True Then
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("File Sync To Device Completed Successfully.")
			Label3.Text = "File Sync To Device Completed Successfully."
		Else
			System.Windows.Forms.Application.DoEvents()
			List1.Items.Add("No Files To Copy To The Device")
		End If
		List1.Items.Add("")
		
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			Log = FreeFile()
			FileOpen(Log, VB6.GetPath & "\sync.log", OpenMode.Append)
			For I = 0 To List1.Items.Count - 1
				WriteLine(Log, VB6.GetItemString(List1, I))
			Next 
			FileClose(Log)
		End If


		ProgressBar.Value = 0
		Picture1.Visible = False
		ProgressBar.Value = 0
		
	End Sub
	
	

    ''' <summary>
    ''' Opening the Synchronize menu forwards to its Click handler, so the sync starts as soon as
    ''' the menu pops up, not only when it is clicked.
    ''' </summary>
    Public Sub Synchronize_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Synchronize.Popup
	
		Synchronize_Click(eventSender, eventArgs)
	End Sub
	

    Public Sub Synchronize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Synchronize.Click
	
		' PerformClick raises Sync's Click event, so the menu and the Sync button run the same
		' handler.
		Sync.PerformClick()
	End Sub

	''' <summary>
	''' Saves the PC folder on every text change. File number 1 is fixed here and is closed first in
	''' case it is still open. It writes and reads the same PCDir.txt.
	''' </summary>
	Private Sub txtPCDir_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPCDir.TextChanged
		' Declared as Object because Input fills it with whatever field type it reads back.
		Dim TextStr As String
		Dim Line As Object
		
		FileClose(1)
		
		TextStr = txtPCDir.Text
		
		' Output mode truncates PCDir.txt, so the file only ever holds the latest text.
		FileOpen(1, VB6.GetPath & "\PCDir.txt", OpenMode.Output)
		WriteLine(1, TextStr)
		FileClose(1)
		
		FileOpen(1, VB6.GetPath & "\PCDir.txt", OpenMode.Input)
		' WriteLine stored the text in quotes and Input strips them. For example, C:\Data is
		' written as "C:\Data" and read back as C:\Data.
		Input(1, Line)
		FileClose(1)
		
		' Assigning the read-back value shows the text exactly as stored. If it equals the current
		' text, the box content does not change.
		txtPCDir.Text = Line
	End Sub
	''' <summary>
	''' Does the same save and read-back as txtPCDir_TextChanged, for the device path in SPDir.txt,
	''' also on file number 1.
	''' </summary>
	Private Sub txtSPVpath_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSPVpath.TextChanged
		Dim Line As Object
		
		' Closes file number 1 in case the other handler or an earlier call left it open. Without
		' this, FileOpen would fail on a number already in use.
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\SPDir.txt", OpenMode.Output)
		WriteLine(1, txtSPVpath.Text)
		FileClose(1)
		
		FileOpen(1, VB6.GetPath & "\SPDir.txt", OpenMode.Input)
		Input(1, Line)
		FileClose(1)
		
		txtSPVpath.Text = Line

	End Sub
	
    Private Sub Frame2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame2.Enter
    End Sub
	
    ''' <summary>
    ''' Adds or removes a value named SymeTec under HKLM\SOFTWARE\Microsoft\Windows CE
    ''' Services\AutoStartOnConnect. Writing under HKLM needs rights to that key, and the return
    ''' codes are not checked.
    ''' </summary>
    Private Sub StartSmart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartSmart.CheckedChanged
        Dim StartExe As String
        Dim rstart As Integer
        Dim rstartonconnect As Integer
		
		If StartSmart.CheckState = System.Windows.Forms.CheckState.Checked Then
			' Quotes the executable path so that spaces survive, then appends the argument. With
			' the app in C:\App, the value becomes "C:\App\SymeTec.exe" RSSYNCME.
			StartExe = """" & VB6.GetPath & "\SymeTec.exe" & """" & " " & "RSSYNCME"
			RegOpenKey(LOCALMACHINE, "SOFTWARE\Microsoft\Windows CE Services", rstart)
			RegOpenKey(rstart, "AutoStartOnConnect", rstartonconnect)
			' Type 1 is REG_SZ. The length passed is the character count of StartExe.
			RegSetValueEx(rstartonconnect, "SymeTec", 0, 1, StartExe, Len(StartExe))
			RegCloseKey(rstartonconnect)
			RegCloseKey(rstart)
            StartSmart.CheckState = System.Windows.Forms.CheckState.Checked
		End If
		
		' Checked runs only the branch above and Unchecked only this one, so each check-box change
		' either writes or deletes the value.
		If StartSmart.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			RegOpenKey(LOCALMACHINE, "SOFTWARE\Microsoft\Windows CE Services", rstart)
			RegOpenKey(rstart, "AutoStartOnConnect", rstartonconnect)
			RegDeleteValue(rstartonconnect, "SymeTec")
			RegCloseKey(rstartonconnect)
			RegCloseKey(rstart)
		End If
	
	End Sub


	
    ''' <summary>
    ''' Hiding keeps the form and its handlers alive, so MenuItem2 can show it again.
    ''' </summary>
    Private Sub MenuItem1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
		Me.Hide()
	End Sub

    Private Sub MenuItem2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
		Me.Show()
	End Sub

    Private Sub ContextMenu1_Popup_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenu1.Popup
	
		
	End Sub

    ''' <summary>
    ''' Gives this menu the same action as the Sync button.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Sync.PerformClick()
    End Sub

    ''' <summary>
    ''' Application.Exit ends the message loop, so closing or disposing this form shuts down the
    ''' whole program, including any open frmDirectories window.
    ''' </summary>
    Private Sub Form1_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub Form1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        System.Windows.Forms.Application.Exit()
    End Sub

    Private Sub Frame4_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Frame4.Enter

    End Sub
End Class
