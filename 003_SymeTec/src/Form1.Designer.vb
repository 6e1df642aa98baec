Partial Class Form1
	Inherits System.Windows.Forms.Form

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
