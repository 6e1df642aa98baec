Imports System.IO

Public Class WindowTests
	''' <summary>
	''' FindWindow returns a window handle by title, or 0 when no such window exists, which lets the
	''' test see another process's window.
	''' </summary>
	Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpClassName As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpWindowName As String) As Integer
	Private Const Title As String = "Rubber Stamped Data Sync"

	<Fact>
	Public Sub SyncItWhenDeviceConnectsWritesAndDeletesTheAutoStartValueAndIsReadBackAtStart()
		Setup()
		' Setup points WIN32_REGISTRY at a folder tree, in which a key is a folder and a value is
		' a file whose text is the value's data.
		Dim value As String = Path.Combine(Environment.GetEnvironmentVariable("WIN32_REGISTRY"), "HKEY_LOCAL_MACHINE/SOFTWARE/Microsoft/Windows CE Services/AutoStartOnConnect/SymeTec")
		Run(Sub(f As Form1)
				Assert.False(f.StartSmart.Checked)
				Click(f.StartSmart)
				' The value is the quoted program path followed by RSSYNCME, the argument that
				' makes the program sync as soon as it starts.
				Assert.Equal("""" & Folder & "\SymeTec.exe"" RSSYNCME", File.ReadAllText(value))
			End Sub)
		' Each Run is a new start, so Checked reflects what the program read back from the
		' registry.
		Run(Sub(f As Form1)
				Assert.True(f.StartSmart.Checked)
				Click(f.StartSmart)
				Assert.False(File.Exists(value))
			End Sub)
		Run(Sub(f As Form1) Assert.False(f.StartSmart.Checked))
	End Sub

	<Fact>
	Public Sub ASecondCopyClosesTheFirstOneAndKeepsItsOwnTitle()
		Setup()
		Dim first As Process = StartProgram("")
		Dim second As Process = Nothing
		Try
			' The test waits for the first copy's window and keeps its handle, so the second
			' copy's window can be told apart from it.
			Assert.True(WaitFor(Function() FindWindow(Nothing, Title) <> 0))
			Dim firstWindow As Integer = FindWindow(Nothing, Title)
			second = StartProgram("")
			' Starting the second copy must close the first with exit code 0. The second copy then
			' shows its own window under a different handle.
			Assert.True(first.WaitForExit(60000), "the first copy goes on")
			Assert.Equal(0, first.ExitCode)
			Assert.True(WaitFor(Function() FindWindow(Nothing, Title) <> 0 AndAlso FindWindow(Nothing, Title) <> firstWindow))
			Assert.False(second.HasExited)
		Finally
			If Not first.HasExited Then first.Kill()
			If second IsNot Nothing AndAlso Not second.HasExited Then second.Kill()
		End Try
	End Sub

	<Fact>
	Public Sub AloneFindPreviousInstanceFindsNoneAndLeavesTheProgramRunning()
		Setup()
		Run(Sub(f As Form1)
				' With only one copy running, no earlier window is found. After pending messages
				' are handled, the program is still visible.
				Assert.False(Form1.findPreviousInstance())
				Application.DoEvents()
				Assert.True(f.Visible)
			End Sub)
	End Sub

	<Fact>
	Public Sub MinimizeAndTheTrayHideAndShowTheWindowAboutShowsTheVersionAndTheTimerSetsTheTrayIcon()
		Setup()
		Run(Sub(f As Form1)
				' Minimize and the tray's MenuItem1 hide the window and leave the tray icon
				' visible; MenuItem2 shows the window again.
				f.Minimize.PerformClick()
				Assert.False(f.Visible)
				Assert.True(f.NotifyIcon1.Visible)
				f.MenuItem2.PerformClick()
				Assert.True(f.Visible)
				f.MenuItem1.PerformClick()
				Assert.False(f.Visible)
				f.MenuItem2.PerformClick()

				Assert.Contains("Version 1.0.1", MessageShownBy(AddressOf f.About.PerformClick))

				' The current icon is kept so the test can see the timer replace it. Messages are
				' pumped so the timer can tick.
				Dim icon As Drawing.Icon = f.NotifyIcon1.Icon
				Assert.True(WaitFor(Function()
										Application.DoEvents()
										Return f.NotifyIcon1.Icon IsNot icon
									End Function))
			End Sub)
	End Sub

	<Fact>
	Public Sub ExitTheFileMenusExitAndTheTraysExitEndTheProgram()
		Setup()
		' Each way out gets its own Run with endsItself set, so Run does not exit the program
		' itself; it fails if the program is still running after a minute.
		For Each choose As Action(Of Form1) In New Action(Of Form1)() {
				Sub(f) f.ExitButton.PerformClick(), Sub(f) f.Exit_Renamed.PerformClick(), Sub(f) f.MenuItem4.PerformClick()}
			Run(choose, endsItself:=True)
		Next
	End Sub

	<Fact>
	Public Sub ResizingScalesTheControlsAndMinimizingHidesTheWindow()
		Setup()
		Run(Sub(f As Form1)
				' Hidden, the window is the window manager's no more, and takes the size it is given.
				f.Hide()
				f.WindowState = FormWindowState.Normal
				Dim before As Drawing.Size = f.ClientSize
				Dim frame As Drawing.Rectangle = f.Frame2.Bounds
				Dim font As Single = f.Sync.Font.Size
				' Doubling only the width should double Frame2's width and leave its top where it
				' was. The margins allow for a pixel or two of rounding.
				f.ClientSize = New Drawing.Size(before.Width * 2, before.Height)
				Application.DoEvents()
				Assert.InRange(f.Frame2.Width, frame.Width * 2 - 2, frame.Width * 2 + 2)
				Assert.InRange(f.Frame2.Top, frame.Top - 1, frame.Top + 1)
				' Doubling the height as well should double Frame2's top and the font size of
				' Sync.
				f.ClientSize = New Drawing.Size(before.Width * 2, before.Height * 2)
				Application.DoEvents()
				Assert.InRange(f.Frame2.Top, frame.Top * 2 - 2, frame.Top * 2 + 2)
				Assert.InRange(f.Sync.Font.Size, font * 2 - 0.5, font * 2 + 0.5)
				f.Show()
				' Minimizing the shown window must hide it; messages are pumped until that
				' happens.
				f.WindowState = FormWindowState.Minimized
				Assert.True(WaitFor(Function()
										Application.DoEvents()
										Return Not f.Visible
									End Function))
			End Sub)
	End Sub
End Class
