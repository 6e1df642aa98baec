Partial Class Form1
	Inherits System.Windows.Forms.Form
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
			' Under Mono the tray icon is not in the component list: left to its finalizer, it is
			' taken off the tray after the message loop has ended, which throws or hangs.
			NotifyIcon1.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents chkLoadFromCached As System.Windows.Forms.CheckBox
    Public WithEvents SyncDir5 As System.Windows.Forms.Button
    Public WithEvents SyncDir4 As System.Windows.Forms.Button
    Public WithEvents SyncDir3 As System.Windows.Forms.Button
    Public WithEvents SyncDir2 As System.Windows.Forms.Button
    Public WithEvents SyncDir1 As System.Windows.Forms.Button
    Public WithEvents Command3 As System.Windows.Forms.Button
    Public WithEvents Text1 As System.Windows.Forms.TextBox
    Public WithEvents chkSubDirs As System.Windows.Forms.CheckBox
    Public WithEvents List4 As System.Windows.Forms.ListBox
    Public WithEvents List3 As System.Windows.Forms.ListBox
    Public WithEvents lstfiles As System.Windows.Forms.ListBox
    Public WithEvents Command2 As System.Windows.Forms.Button
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Text2 As System.Windows.Forms.TextBox
    Public WithEvents txtInst10 As System.Windows.Forms.TextBox
    Public WithEvents txtInst9 As System.Windows.Forms.TextBox
    Public WithEvents txtInst8 As System.Windows.Forms.TextBox
    Public WithEvents txtInst7 As System.Windows.Forms.TextBox
    Public WithEvents Check1 As System.Windows.Forms.CheckBox
    Public WithEvents MainMenu1 As System.Windows.Forms.MainMenu

    Public WithEvents txtChkBx As System.Windows.Forms.TextBox
    Public WithEvents txtInst6 As System.Windows.Forms.TextBox
    Public WithEvents txtInst5 As System.Windows.Forms.TextBox
    Public WithEvents txtInst4 As System.Windows.Forms.TextBox
    Public WithEvents txtInst3 As System.Windows.Forms.TextBox
    Public WithEvents txtInst2 As System.Windows.Forms.TextBox
    Public WithEvents txtInst1 As System.Windows.Forms.TextBox
    Public WithEvents Timer_Renamed As System.Windows.Forms.Timer
    Public WithEvents StartSmart As System.Windows.Forms.CheckBox
    Public WithEvents WebBrowser1 As AxSHDocVw.AxWebBrowser
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents Sync As System.Windows.Forms.Button
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents Drive1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents SregoCETPx1 As AxSREGOCETPXLib.AxSregoCETPx
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Image2 As System.Windows.Forms.PictureBox
    Public WithEvents lblDaysLeft As System.Windows.Forms.Label
    Public WithEvents lblCurRegStat As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Synchronize As System.Windows.Forms.MenuItem
    Public WithEvents Exit_Renamed As System.Windows.Forms.MenuItem
    Public WithEvents File As System.Windows.Forms.MenuItem
    Public WithEvents About As System.Windows.Forms.MenuItem
    Public WithEvents Help As System.Windows.Forms.MenuItem
    Public WithEvents Minimize As System.Windows.Forms.Button
    Public WithEvents FakeExit As System.Windows.Forms.Button
    Public WithEvents ExitButton As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
End Class
