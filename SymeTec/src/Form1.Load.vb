' Handles the SregoCETPx1 transfer events by writing each file's outcome, with a timestamp, into
' List1 and moving ProgressBar along by the transfer id. On load, the form closes an earlier
' window titled "Rubber Stamped Data Sync" if another process with the same name is running. It
' then records the starting client size for later rescaling and fills twelve directory text boxes
' from PCDir*.txt and SPDir*.txt files in the application folder, showing a browse prompt for any
' that come back empty. It also reads the log flag and the trial dates from the "RSSYNC" settings,
' creating them on first run, and closes the form when the trial has run out. Resize hides the
' form on minimize and rescales controls against the load-time size.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Each pull adds one status line plus a blank separator; the bar is set to id + 1, so id 0
	''' shows one finished file, and ProgressBar.Maximum must already cover that value or the
	''' assignment throws.
	''' </summary>
	Private Sub SregoCETPx1_PostFilePull(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PostFilePullEvent) Handles SregoCETPx1.PostFilePull

		If eventArgs.status = 1 Then 'File successfully transferred from device
			List1.Items.Add("File Sync From Device Completed Successfully. " & DateString & " " & TimeString)
		ElseIf eventArgs.status = 2 Then 'File transfer aborted due to Overwrite set to false (CetProperty.OverWrite = False)
			List1.Items.Add("File exists and was not overwritten. " & DateString & " " & TimeString)
		ElseIf eventArgs.status = 3 Then 'Source file is not newer than destination file.
			List1.Items.Add("Source File is not newer than destination file. " & DateString & " " & TimeString)
		Else
			List1.Items.Add("File Sync From Device Failed. " & DateString & " " & TimeString)
		End If

		List1.Items.Add("")
		ProgressBar.Value = eventArgs.id + 1
		' Lets the form repaint the new list entries and progress before control goes back to the
		' transfer control.
		System.Windows.Forms.Application.DoEvents()
	End Sub
	Private Sub SregoCETPx1_PushInfo(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PushInfoEvent) Handles SregoCETPx1.PushInfo
		List1.Items.Add("Synchronize Files To The Device " & DateString & " " & TimeString)
		List1.Items.Add("")
		' Value is cleared before Minimum is set; with both at 0 the order never leaves Value
		' outside the range.
		ProgressBar.Value = 0
		ProgressBar.Minimum = 0

		System.Windows.Forms.Application.DoEvents()
	End Sub
	''' <summary>
	''' Str puts a leading space before positive numbers, so a size of 1024 prints as "Size:  1024
	''' bytes".
	''' </summary>
	Private Sub SregoCETPx1_PreFilePush(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PreFilePushEvent) Handles SregoCETPx1.PreFilePush

		List1.Items.Add("Source: " & eventArgs.sourceFile)
		List1.Items.Add("Destination: " & eventArgs.destFile)
		List1.Items.Add("Size: " & Str(eventArgs.size) & " bytes")

		System.Windows.Forms.Application.DoEvents()
	End Sub

	''' <summary>
	''' Uses the same status codes as PostFilePull; here the failure line carries no date and time.
	''' </summary>
	Private Sub SregoCETPx1_PostFilePush(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PostFilePushEvent) Handles SregoCETPx1.PostFilePush
		If eventArgs.status = 1 Then 'File successfully transferred to device
			List1.Items.Add("File Sync To Device Completed Successfully. " & DateString & " " & TimeString)
		ElseIf eventArgs.status = 2 Then 'File transfer aborted due to CetProperty.OverWrite = False
			List1.Items.Add("File exists and was not overwritten. " & DateString & " " & TimeString)
		ElseIf eventArgs.status = 3 Then 'Source file is not newer than destination file.
			List1.Items.Add("Source File is not newer than destination file. " & DateString & " " & TimeString)
		Else
			List1.Items.Add("File Sync To Device Failed.")
		End If
		List1.Items.Add("")
		ProgressBar.Value = eventArgs.id + 1

		System.Windows.Forms.Application.DoEvents()
	End Sub
	''' <summary>
	''' Shows the shell folder picker owned by OwnerForm and returns the chosen path without its
	''' terminating nulls, or Nothing when the user cancels (r = 0), which a TextBox shows as empty.
	''' </summary>
	Public Function BrowseForFolder(ByRef OwnerForm As System.Windows.Forms.Form) As String
		Dim BuffLen As Short
		Dim r As Integer
		Dim BrowseInfo As BrowseInfo
		Dim InString As String
		BrowseInfo.hWndOwner = OwnerForm.Handle.ToInt32()
		BrowseInfo.ulFlags = BIF_RETURNONLYFSDIRS
		r = SHBrowseForFolder(BrowseInfo)
		If r Then
			' A 260-character buffer of nulls, the usual Windows path limit, gives
			' SHGetPathFromIDList room to write the path.
			InString = New String(vbNullChar, 260)
			Call SHGetPathFromIDList(r, InString)
			' The item ID list is freed only after the path has been copied out of it; freeing it
			' first would leave SHGetPathFromIDList reading released memory.
			Call CoTaskMemFree(r)
			' For "C:\Data" followed by nulls, InStr gives 8 and Left keeps 7 characters; if no
			' null is found the full buffer is returned.
			BuffLen = InStr(InString, vbNullChar)
			If BuffLen Then
				InString = VB.Left(InString, BuffLen - 1)
			End If
		End If
		BrowseForFolder = InString
	End Function

	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click


		' The currently active form becomes the dialog owner, so the picker stays modal over it.
		txtPCDir.Text = BrowseForFolder(System.Windows.Forms.Form.ActiveForm)

	End Sub

	Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.Hide()
	End Sub

	Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Me.Show()
	End Sub

	''' <summary>
	''' Each tick loads rss.ico from the startup folder into the tray icon and flips T; the previous
	''' icon is disposed only after the new one is assigned.
	''' </summary>
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		' The icon shown before this tick is disposed once the new one is in place.
		Dim OldIcon As System.Drawing.Icon = NotifyIcon1.Icon

		If T = False Then
			NotifyIcon1.Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\rss.ico")
			T = True
		Else
			NotifyIcon1.Icon = New System.Drawing.Icon(System.Windows.Forms.Application.StartupPath & "\rss.ico")
			T = False
		End If
		If Not OldIcon Is Nothing Then OldIcon.Dispose()
		' Turning the timer off and on restarts its interval count from this tick.
		Timer1.Enabled = False
		Timer1.Enabled = True
	End Sub

	Private Sub ContextMenu1_Popup(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles File.Popup

	End Sub

	Private Sub Form1_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim KeyVal2, KeyVal As Integer
		Dim Prompt As Object
		Dim PCdir, SPdir As Object
		Dim PCdir1, SPdir1 As Object
		Dim PCdir2, SPdir2 As Object
		Dim PCdir3, SPdir3 As Object
		Dim PCdir4, SPdir4 As Object
		Dim PCdir5, SPdir5 As Object
		Dim RegDir, RegVar, RegVar1 As String
		Dim value, varvalue As String
		Dim code As String

		Dim Indate, DateOne As String
		Dim StringDate, TimeDate As String
		Dim ENCRYPTDate, ENCRYPTTime As String
		Dim DECRYPTDate, DecryptTime As String
		Dim dateTest As Object

		Dim thumb As String
		Dim myInt As String

		Dim hWnd As Integer
		Dim i As Object

		Dim ProcessA() As Diagnostics.Process

		' The result includes this process, so one running copy gives an array with upper bound 0.
		ProcessA = Diagnostics.Process.GetProcessesByName(Diagnostics.Process.GetCurrentProcess.ProcessName)

		If UBound(ProcessA) > 0 Then

			' The "*" prefix changes this form's own title so FindWindow, which matches the exact
			' caption, cannot pick this form; Mid restores the title afterwards.
			Me.Text = "*" & Me.Text
			hWnd = FindWindow(vbNullString, "Rubber Stamped Data Sync")
			If hWnd Then
				' WM_CLOSE asks the other instance's window to close itself.
				SendMessage(hWnd, WM_CLOSE, 0, 0)
			End If
			Me.Text = Mid(Me.Text, 2)
		End If

		' The load-time client size is stored here and passed to taga; Form1_Resize later divides
		' the current size by these values.
		xx = ClientSize.Width
		yy = ClientSize.Height
		taga(Me, xx, yy)
		Timer1.Enabled = True

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		' Channel 1 is closed first because FileOpen on a number that is already open raises an
		' error; a missing file also raises an error here.
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir.txt", OpenMode.Input, OpenAccess.Default)

		' Only the last line survives the loop; if the file is empty the variable stays unset, the
		' box ends up empty and the prompt below is shown.
		Do While Not EOF(1)
			PCdir = LineInput(1)

		Loop 
		' Quotation marks are stripped, so a saved line "C:\Data" becomes C:\Data.
		txtPCDir.Text = Replace(PCdir, """", "")

		FileClose(1)

		If txtPCDir.Text = "" Then

			txtPCDir.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"

		' No FileClose precedes this open; it relies on the close just above.
		FileOpen(1, VB6.GetPath & "\SPDir.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir = LineInput(1)

		Loop 
		txtSPVpath.Text = Replace(SPdir, """", "")

		FileClose(1)

		If txtSPVpath.Text = "" Then

			txtSPVpath.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir1.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			PCdir1 = LineInput(1)

		Loop 
		' Directory pairs 1 to 5 fill frmDirectories.DefInstance with the same read, strip and
		' prompt pattern used for the main pair.
		frmDirectories.DefInstance.txtpcdir1.Text = Replace(PCdir1, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtpcdir1.Text = "" Then

			frmDirectories.DefInstance.txtpcdir1.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"

		FileOpen(1, VB6.GetPath & "\SPDir1.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir1 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtSPVpath1.Text = Replace(SPdir1, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtSPVpath1.Text = "" Then

			frmDirectories.DefInstance.txtSPVpath1.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir2.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			PCdir2 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtPCdir2.Text = Replace(PCdir2, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtPCdir2.Text = "" Then

			frmDirectories.DefInstance.txtPCdir2.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"
		' Presetting SPdir2 to the prompt means an empty SPDir2.txt still yields the prompt
		' through the Replace.
		SPdir2 = Prompt

		FileOpen(1, VB6.GetPath & "\SPDir2.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir2 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtSPVpath2.Text = Replace(SPdir2, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtSPVpath2.Text = "" Then

			frmDirectories.DefInstance.txtSPVpath2.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir3.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			PCdir3 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtPCdir3.Text = Replace(PCdir3, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtPCdir3.Text = "" Then

			frmDirectories.DefInstance.txtPCdir3.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"

		FileOpen(1, VB6.GetPath & "\SPDir3.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir3 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtSPVpath3.Text = Replace(SPdir3, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtSPVpath3.Text = "" Then

			frmDirectories.DefInstance.txtSPVpath3.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir4.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			PCdir4 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtPCdir4.Text = Replace(PCdir4, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtPCdir4.Text = "" Then

			frmDirectories.DefInstance.txtPCdir4.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"

		FileOpen(1, VB6.GetPath & "\SPDir4.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir4 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtSPVpath4.Text = Replace(SPdir4, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtSPVpath4.Text = "" Then

			frmDirectories.DefInstance.txtSPVpath4.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The PC"
		FileClose(1)
		FileOpen(1, VB6.GetPath & "\PCDir5.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			PCdir5 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtPCdir5.Text = Replace(PCdir5, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtPCdir5.Text = "" Then

			frmDirectories.DefInstance.txtPCdir5.Text = Prompt
		End If

		Prompt = "Please Click On The Browse Button To Select A Directory On The Smartphone"

		FileOpen(1, VB6.GetPath & "\SPDir5.txt", OpenMode.Input, OpenAccess.Default)

		Do While Not EOF(1)
			SPdir5 = LineInput(1)

		Loop 
		frmDirectories.DefInstance.txtSPVpath5.Text = Replace(SPdir5, """", "")

		FileClose(1)

		If frmDirectories.DefInstance.txtSPVpath5.Text = "" Then

			frmDirectories.DefInstance.txtSPVpath5.Text = Prompt
		End If

		FakeExit.Visible = False

		'Log file stuff
		code = GetSetting("RSSYNC", "Settings", "logfile", "")
		' On first run the setting is saved as "0", but code stays empty for this run, so neither
		' branch below matches and chkLogSync keeps its designer state.
		If Len(code) > 0 Then
		Else
			SaveSetting("RSSYNC", "Settings", "logfile", "0")
		End If

		If code = "1" Then
			chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked
		ElseIf code = "0" Then
			chkLogSync.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

		Const animate As String = "ani.html"
		' The page is loaded from the application folder; a missing file only shows an error page
		' in the browser.
		WebBrowser1.Navigate(VB6.GetPath & "\" & animate)

		' When nothing is stored, the first pass saves today's date and today plus 30 days, each
		' encrypted, and the second pass reads them back and leaves the loop.
		Do 
			Indate = GetSetting("RSSYNC", "Settings", "RSSYncToNowV005")
			DateOne = GetSetting("RSSYNC", "Settings", "RSSYncFromNowV005")
			If Len(Indate) > 0 Then
				Exit Do
			Else
				txtInst1.Text = Today
				txtInst2.Text = Now.AddDays(30).ToShortDateString
				varvalue = txtInst1.Text

				value = txtInst2.Text
				ENCRYPTDate = ENCRYPT(varvalue, Len(varvalue))
				ENCRYPTTime = ENCRYPT(value, Len(value))
				DECRYPTDate = DECRYPT(ENCRYPTDate, Len(ENCRYPTDate))
				DecryptTime = DECRYPT(ENCRYPTTime, Len(ENCRYPTTime))

				SaveSetting("RSSYNC", "Settings", "RSSYncToNowV005", ENCRYPTDate)
				SaveSetting("RSSYNC", "Settings", "RSSYncFromNowV005", ENCRYPTTime)
			End If
		Loop 

		' RSSYncFromNowV005, written as today plus 30 days, is decrypted into TimeDate and used as
		' the expiry date.
		txtInst3.Text = Indate
		txtInst4.Text = DateOne
		thumb = txtInst3.Text
		myInt = txtInst4.Text
		StringDate = DECRYPT(thumb, Len(thumb))
		TimeDate = DECRYPT(myInt, Len(myInt))
		txtInst5.Text = StringDate
		txtInst6.Text = TimeDate
		txtInst7.Text = TimeDate
		dateTest = TimeDate
		' DateDiff converts the decrypted string back to a date; installing today gives 30, and
		' the string must parse in the same culture that ToShortDateString used when saving.
		lblDaysLeft.Text = "Days Left Until Trial Expires: " & DateDiff(DateInterval.Day, Today, dateTest)
		i = VB.DateDiff(DateInterval.Day, Today, dateTest)
		' Zero or fewer days shows the expiry message; Close does not leave this Sub, so the
		' registry and command-line checks below still run.
		If i <= 0 Then
			MsgBox("Thanks for trying SymeTec, Your Trial Has Now Expired", MsgBoxStyle.OkOnly)
			Me.Close()
		Else
			' While the trial is active, a "RSD Sync" folder is created under the device's Start
			' Menu path.
			SregoCETPx1.MakeDirectory("\IPSM\" & "Windows\" & "Start Menu\" & "RSD Sync")
		End If

		' A 256-space buffer receives the SymeTec string value read from the AutoStartOnConnect
		' key under LOCALMACHINE; if the value is absent the buffer stays spaces and Trim leaves
		' it empty.
		RegDir = Space(256)
		RegOpenKey(LOCALMACHINE, "SOFTWARE\Microsoft\Windows CE Services", KeyVal2)
		RegOpenKey(KeyVal2, "AutoStartOnConnect", KeyVal)
		RegQueryValueEx(KeyVal, "SymeTec", 0, 1, RegDir, Len(RegDir))
		RegCloseKey(KeyVal)
		RegCloseKey(KeyVal2)
		txtChkBx.Text = RegDir

		RegVar1 = Trim(txtChkBx.Text)
		' Only the last eight characters matter, so a value ending in "RSSYNCME" checks StartSmart
		' and anything else clears it.
		RegVar = VB.Right(RegVar1, 8)

		If RegVar = "RSSYNCME" Then
			StartSmart.CheckState = System.Windows.Forms.CheckState.Checked
		Else
			StartSmart.CheckState = System.Windows.Forms.CheckState.Unchecked
		End If

		' Started with exactly "RSSYNCME" on the command line, the form syncs at once; Sync_Click
		' receives Nothing for both arguments and must not use them.
		If Command() = "RSSYNCME" Then

			Sync_Click(Nothing, Nothing)
		End If
	End Sub


	Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		WebBrowser1.Height = Me.Height

		If WindowState = System.Windows.Forms.FormWindowState.Minimized Then
			' A minimized form is hidden instead of staying minimized.
			Me.Hide()
		End If
		' Errors from the scaling below are skipped so a resize never stops partway with an
		' exception.
		On Error Resume Next
		' For example, a width of 800 now against 400 at load gives koef_x = 2; mudar gets both
		' factors for each index from 1 to the upper bound of the second dimension, leaving index
		' 0 out.
		Dim koef_x As Double = Me.ClientSize.Width / xx
		Dim koef_y As Double = Me.ClientSize.Height / yy
		For i As Integer = 1 To c.GetUpperBound(1)
			mudar(Me, c(0, i), i, koef_x, koef_y)
		Next i
	End Sub
End Class
