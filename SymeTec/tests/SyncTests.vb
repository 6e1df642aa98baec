Imports System.IO

Public Class SyncTests
	''' <summary>
	''' These fixed UTC times are an hour apart, so which file is newer never depends on when the
	''' test runs.
	''' </summary>
	Private Shared ReadOnly Older As DateTime = New DateTime(2026, 1, 1, 0, 0, 0, DateTimeKind.Utc)
	Private Shared ReadOnly Newer As DateTime = Older.AddHours(1)

	''' <summary>
	''' Returns the lines the sync has shown in List1, as strings.
	''' </summary>
	Private Shared Function Lines(ByVal f As Form1) As String()
		Return f.List1.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
	End Function

	<Fact>
	Public Sub SyncCopiesBothWaysForTheMainAndSavedPairsLeavesFilesThatAreNotNewerAndSkipsPromptPairs()
		' pc belongs to the main pair and pc1 to pair 1, whose device folder is \Pair. pc2 belongs
		' to pair 2, which has no device folder saved, so that box keeps its prompt and the pair
		' is skipped.
		Dim pc As String = NewFolder(), pc1 As String = NewFolder(), pc2 As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs", "PCDir1.txt", pc1, "SPDir1.txt", "\Pair", "PCDir2.txt", pc2)
		WriteFile(Path.Combine(device, "Docs/fromdevice.txt"), "device", Older)
		WriteFile(Path.Combine(device, "Docs/same.txt"), "old", Older)
		WriteFile(Path.Combine(pc, "frompc.txt"), "pc", Older)
		' The PC copy of same.txt is an hour newer, so it is copied to the device. The older
		' device copy is reported as not newer and is not copied back.
		WriteFile(Path.Combine(pc, "same.txt"), "new", Newer)
		WriteFile(Path.Combine(device, "Pair/p1dev.txt"), "p1", Older)
		WriteFile(Path.Combine(pc1, "p1pc.txt"), "p1", Older)
		WriteFile(Path.Combine(pc2, "skipped.txt"), "p2", Older)
		Run(Sub(f As Form1)
				f.Sync.PerformClick()
				Assert.True(f.Sync.Enabled)
				Dim shown As String() = Lines(f)
				Assert.Contains(shown, Function(l) l.StartsWith("Synchronize Files From The Device "))
				Assert.Contains(shown, Function(l) l.StartsWith("Synchronize Files To The Device "))
				Assert.Contains("Source: \Docs\fromdevice.txt", shown)
				' fromdevice.txt holds the six characters of "device", hence this size.
				Assert.Contains("Size:  6 bytes", shown)
				Assert.Contains("File Sync From Device Completed Successfully.", shown)
				Assert.Contains("File Sync To Device Completed Successfully.", shown)
				Assert.Contains(shown, Function(l) l.StartsWith("Source File is not newer than destination file."))
				Assert.DoesNotContain(shown, Function(l) l.Contains("skipped.txt"))
			End Sub)
		' The files are checked after Run returns, once the program has exited.
		Assert.Equal("device", File.ReadAllText(Path.Combine(pc, "fromdevice.txt")))
		Assert.Equal("pc", File.ReadAllText(Path.Combine(device, "Docs/frompc.txt")))
		Assert.Equal("new", File.ReadAllText(Path.Combine(pc, "same.txt")))
		Assert.Equal("new", File.ReadAllText(Path.Combine(device, "Docs/same.txt")))
		Assert.True(File.Exists(Path.Combine(pc1, "p1dev.txt")))
		Assert.True(File.Exists(Path.Combine(device, "Pair/p1pc.txt")))
	End Sub

	<Fact>
	Public Sub ASyncRightAfterAnotherOnFilesWrittenJustNowCopiesNothingAgain()
		Dim pc As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		' No times are set, so both files are written just now. The first sync copies each one
		' across, and the second finds every copy not newer.
		Directory.CreateDirectory(Path.Combine(device, "Docs"))
		File.WriteAllText(Path.Combine(device, "Docs/d.txt"), "device")
		File.WriteAllText(Path.Combine(pc, "report.txt"), "pc")
		Run(Sub(f As Form1)
				f.Sync.PerformClick()
				Dim before As Integer = f.List1.Items.Count
				f.Sync.PerformClick()
				Dim again As String() = Lines(f).Skip(before).ToArray()
				' Four lines: d.txt and report.txt now exist on both sides, and each file is
				' compared once in each direction, so 2 × 2 = 4.
				Assert.Equal(4, again.Count(Function(l) l.StartsWith("Source File is not newer than destination file. ")))
				Assert.DoesNotContain(again, Function(l) l.Contains("Completed Successfully. "))
			End Sub)
	End Sub

	<Fact>
	Public Sub FileSynchronizeAndTheTraysSynchronizeSync()
		Dim pc As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		Run(Sub(f As Form1)
				' Each file is written after the previous sync has run, so each assert shows that
				' its own menu item synced by itself.
				WriteFile(Path.Combine(device, "Docs/menu.txt"), "menu", Older)
				f.Synchronize.PerformClick()
				Assert.True(File.Exists(Path.Combine(pc, "menu.txt")))
				WriteFile(Path.Combine(device, "Docs/tray.txt"), "tray", Older)
				f.MenuItem3.PerformClick()
				Assert.True(File.Exists(Path.Combine(pc, "tray.txt")))
			End Sub)
	End Sub

	<Fact>
	Public Sub StartedWithRSSYNCMEItSyncsAtOnce()
		Dim pc As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		WriteFile(Path.Combine(device, "Docs/connected.txt"), "x", Older)
		' StartProgram runs the program in a separate process with RSSYNCME as its argument. No
		' click is made, so the copied file can only come from a sync at start.
		Dim program As Process = StartProgram("RSSYNCME")
		Try
			Assert.True(WaitFor(Function() File.Exists(Path.Combine(pc, "connected.txt"))))
		Finally
			' The process is killed because nothing in the test asks it to exit.
			program.Kill()
			program.WaitForExit()
		End Try
	End Sub

	<Fact>
	Public Sub LogSyncIsKeptAcrossStartsAndAppendsTheListToSyncLog()
		Dim pc As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		WriteFile(Path.Combine(device, "Docs/logged.txt"), "x", Older)
		Dim log As String = Path.Combine(Folder, "sync.log")
		' The log is deleted first, so the lines read afterwards come only from this run.
		File.Delete(log)
		Run(Sub(f As Form1)
				' Clicking the box stores logfile as 1 under RSSYNC/Settings, and the sync that
				' follows appends its list to sync.log.
				Click(f.chkLogSync)
				Assert.Equal("1", GetSetting("RSSYNC", "Settings", "logfile"))
				f.Sync.PerformClick()
			End Sub)
		Dim logged As String() = File.ReadAllLines(log)
		' Each logged line is quoted, as WriteLine writes it.
		Assert.Contains("""Source: \Docs\logged.txt""", logged)
		Assert.Contains("""File Sync To Device Completed Successfully.""", logged)
		' This second start must read the setting back and show the box checked. Clicking it again
		' stores 0.
		Run(Sub(f As Form1)
				Assert.True(f.chkLogSync.Checked)
				Click(f.chkLogSync)
			End Sub)
		Assert.Equal("0", GetSetting("RSSYNC", "Settings", "logfile"))
	End Sub

	<Fact>
	Public Sub EachSyncDirButtonSyncsItsPair()
		Dim pcs As New List(Of String)
		Dim saved As New List(Of String)
		For i As Integer = 1 To 5
			pcs.Add(NewFolder())
			' Pair i is given PC folder pcs(i - 1) and device folder \Pi; for example, pair 3
			' pairs PCDir3.txt's folder with \P3.
			saved.AddRange(New String() {"PCDir" & i & ".txt", pcs(i - 1), "SPDir" & i & ".txt", "\P" & i})
		Next
		Dim device As String = Setup(saved.ToArray())
		For i As Integer = 1 To 5
			WriteFile(Path.Combine(device, "P" & i, "dev" & i & ".txt"), "d", Older)
			WriteFile(Path.Combine(pcs(i - 1), "pc" & i & ".txt"), "p", Older)
		Next
		Run(Sub(f As Form1)
				Dim buttons() As Button = {f.SyncDir1, f.SyncDir2, f.SyncDir3, f.SyncDir4, f.SyncDir5}
				For i As Integer = 1 To 5
					' Each button is made visible first, because PerformClick does nothing on a
					' hidden button.
					buttons(i - 1).Visible = True
					buttons(i - 1).PerformClick()
					Assert.True(File.Exists(Path.Combine(pcs(i - 1), "dev" & i & ".txt")), "pair " & i)
					Assert.True(File.Exists(Path.Combine(device, "P" & i, "pc" & i & ".txt")), "pair " & i)
				Next
			End Sub)
	End Sub

	<Fact>
	Public Sub ASyncThatFailsSaysWhyAndIsEnabledAgain()
		Dim pc As String = NewFolder()
		Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		Run(Sub(f As Form1)
				' PCDir3.txt is removed while the program runs, so the next sync cannot read it.
				' The message box must name the file, and Sync must be enabled again afterwards.
				File.Delete(Path.Combine(Folder, "PCDir3.txt"))
				Assert.Contains("PCDir3.txt", MessageShownBy(AddressOf f.Sync.PerformClick))
				Assert.True(f.Sync.Enabled)
			End Sub)
	End Sub

	<Fact>
	Public Sub WithNoDeviceBothDirectionsReportNoFilesAndSyncIsEnabledAgain()
		Dim pc As String = NewFolder()
		Dim device As String = Setup("PCDir.txt", pc, "SPDir.txt", "\Docs")
		' With no device folder, both directions report no files, the device folder is not
		' created, and the PC folder is left as it was.
		Directory.Delete(device)
		WriteFile(Path.Combine(pc, "stays.txt"), "pc", Older)
		Run(Sub(f As Form1)
				f.Sync.PerformClick()
				Assert.Contains("No files To Copy From The Device", Lines(f))
				Assert.Contains("No Files To Copy To The Device", Lines(f))
				Assert.True(f.Sync.Enabled)
			End Sub)
		Assert.False(Directory.Exists(device))
		Assert.Equal(New String() {Path.Combine(pc, "stays.txt")}, Directory.GetFiles(pc))
	End Sub
End Class
