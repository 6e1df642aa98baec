Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs SymeTec as Initialize.Main runs it, in this folder (the program's folder), on a device
''' folder and a stand-in registry of the test's own, and plays the person at it.
''' </summary>
Friend Module Program
	Public Const PCPrompt As String = "Please Click On The Browse Button To Select A Directory On The PC"
	Public Const SPPrompt As String = "Please Click On The Browse Button To Select A Directory On The Smartphone"
	Public ReadOnly Folder As String = Application.StartupPath

	''' <summary>A new empty folder.</summary>
	Function NewFolder() As String
		Dim dir As String = Path.Combine(Path.GetTempPath(), "symetec-" & Guid.NewGuid().ToString("N"))
		Directory.CreateDirectory(dir)
		Return dir
	End Function

	''' <summary>
	''' A fresh setup: a new device folder with the given folders, a new registry with ActiveSync's
	''' AutoStartOnConnect key, and the program's folder files saved empty, or with the folders given
	''' by name ("PCDir.txt", "SPDir1.txt", ...). Returns the device folder.
	''' </summary>
	Function Setup(ByVal ParamArray saved() As String) As String
		Dim device As String = NewFolder()
		Dim registry As String = NewFolder()
		Directory.CreateDirectory(Path.Combine(registry, "HKEY_LOCAL_MACHINE/SOFTWARE/Microsoft/Windows CE Services/AutoStartOnConnect"))
		Environment.SetEnvironmentVariable("SREGOCETPX_DEVICE", device)
		Environment.SetEnvironmentVariable("WIN32_REGISTRY", registry)
		For Each name As String In New String() {"PCDir", "SPDir"}
			For Each n As String In New String() {"", "1", "2", "3", "4", "5"}
				File.WriteAllText(Path.Combine(Folder, name & n & ".txt"), "")
			Next
		Next
		For i As Integer = 0 To saved.Length - 1 Step 2
			File.WriteAllText(Path.Combine(Folder, saved(i)), """" & saved(i + 1) & """" & vbCrLf)
		Next
		Return device
	End Function

	''' <summary>What the program saved in a file of its folder, without WriteLine's quotes.</summary>
	Function Saved(ByVal name As String) As String
		Return File.ReadAllText(Path.Combine(Folder, name)).Trim().Trim(""""c)
	End Function

	''' <summary>Writes a file with a given last-write time.</summary>
	Sub WriteFile(ByVal fileName As String, ByVal text As String, ByVal time As DateTime)
		Directory.CreateDirectory(Path.GetDirectoryName(fileName))
		File.WriteAllText(fileName, text)
		File.SetLastWriteTimeUtc(fileName, time)
	End Sub

	''' <summary>
	''' Starts the program through Initialize.Main on a thread of its own, with no default forms
	''' left from an earlier run, calls check with its main window once that is up, then exits it,
	''' unless check itself makes the program end (endsItself), which it must do within a minute.
	''' </summary>
	Sub Run(ByVal check As Action(Of Form1), Optional ByVal endsItself As Boolean = False)
		Dim failure As Exception = Nothing
		Dim ran As Boolean = False
		Dim ui As New Thread(Sub()
								 Form1.DefInstance = Nothing
								 frmDirectories.DefInstance = Nothing
								 WhenIdle(Sub()
											  ran = True
											  Try
												  check(Form1.DefInstance)
											  Catch ex As Exception
												  failure = ex
											  End Try
											  If failure IsNot Nothing OrElse Not endsItself Then Application.Exit()
										  End Sub)
								 Initialize.Main()
							 End Sub)
		ui.SetApartmentState(ApartmentState.STA)
		ui.Start()
		If Not ui.Join(60000) Then Throw New TimeoutException("the program did not exit")
		If failure IsNot Nothing Then System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
		Assert.True(ran, "the program's window never came up")
	End Sub

	''' <summary>Calls action once, the next time the message loop (a dialog's too) is idle.</summary>
	Sub WhenIdle(ByVal action As Action)
		Dim handler As EventHandler = Nothing
		handler = Sub(sender As Object, e As EventArgs)
					  RemoveHandler Application.Idle, handler
					  action()
				  End Sub
		AddHandler Application.Idle, handler
	End Sub

	''' <summary>
	''' Runs action and gives the text of the message box the program shows meanwhile, which it closes,
	''' or Nothing when none shows.
	''' </summary>
	Function MessageShownBy(ByVal action As Action) As String
		Dim text As String = Nothing
		Dim handler As EventHandler = Sub(sender As Object, e As EventArgs)
										  Dim box As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(o) o.GetType().Name = "MessageBoxForm")
										  If box Is Nothing OrElse text IsNot Nothing Then Return
										  text = String.Join("|", box.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(field) field.FieldType Is GetType(String)).Select(Function(field) CStr(field.GetValue(box))))
										  box.Close()
									  End Sub
		AddHandler Application.Idle, handler
		action()
		RemoveHandler Application.Idle, handler
		Return text
	End Function

	''' <summary>Starts SymeTec from this folder in a process of its own, with the README's start command.</summary>
	Function StartProgram(ByVal args As String) As Process
		Dim info As New ProcessStartInfo("bash", """" & Path.GetFullPath(Path.Combine(Folder, "../../../../../start.sh")) & """ " & args)
		info.UseShellExecute = False
		info.EnvironmentVariables("SYMETEC_DIR") = Folder
		Return Process.Start(info)
	End Function

	''' <summary>Waits until condition holds, for a minute at most.</summary>
	Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
		Dim deadline As DateTime = DateTime.Now.AddMinutes(1)
		While Not condition()
			If DateTime.Now > deadline Then Return False
			Thread.Sleep(200)
		End While
		Return True
	End Function

	''' <summary>Clicks a control (a check box, a list) as the mouse does: its OnClick runs.</summary>
	Sub Click(ByVal target As Control)
		Raise(target, "OnClick")
	End Sub

	Sub DoubleClick(ByVal target As Control)
		Raise(target, "OnDoubleClick")
	End Sub

	Private Sub Raise(ByVal target As Control, ByVal method As String)
		target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
	End Sub

	''' <summary>The open form of a type (a dialog the program showed).</summary>
	Function OpenForm(Of T As Form)() As T
		Return Application.OpenForms.OfType(Of T)().Single()
	End Function
End Module
