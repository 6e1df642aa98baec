Imports System.IO

''' <summary>
''' Each test starts from a fresh Setup, so every folder file begins empty and the device is a new
''' temporary folder. Run then starts the program and exits it once the check is done.
''' </summary>
Public Class FolderTests
	<Fact>
	Public Sub BrowsePCPutsThePickedFolderInThePCBoxAndTheNextStartReadsIt()
		Dim picked As String = NewFolder()
		Setup()
		' The folder picker's answer is taken from WIN32_BROWSE_FOLDER, so clicking Command1
		' chooses this new folder without any person at the dialog.
		Environment.SetEnvironmentVariable("WIN32_BROWSE_FOLDER", picked)
		Run(Sub(f As Form1)
				f.Command1.PerformClick()
				Assert.Equal(picked, f.txtPCDir.Text)
			End Sub)
		' The variable is cleared before the second start so the picker cannot supply the folder;
		' that start must get it from PCDir.txt alone.
		Environment.SetEnvironmentVariable("WIN32_BROWSE_FOLDER", Nothing)
		' Saved strips the quotes that WriteLine puts around the text, so the file compares equal
		' to the bare path.
		Assert.Equal(picked, Saved("PCDir.txt"))
		Run(Sub(f As Form1) Assert.Equal(picked, f.txtPCDir.Text))
	End Sub

	<Fact>
	Public Sub BrowseSmartPhoneListsOpensAndGoesUpAndSavesTheDeviceFolder()
		Dim device As String = Setup()
		' Docs/Sub gives a second level to open and then go up from, and notes.txt is a plain
		' file, which the listing must leave out.
		Directory.CreateDirectory(Path.Combine(device, "Docs/Sub"))
		File.WriteAllText(Path.Combine(device, "notes.txt"), "a file is not listed")
		Run(Sub(f As Form1)
				' The block runs while the device browser opened by Command2 below is up, at the
				' first idle moment of that dialog's message loop.
				WhenIdle(Sub()
							 Dim dlg As frmSphoneDir = OpenForm(Of frmSphoneDir)()
							 Assert.False(dlg.cmdUp.Enabled)
							 dlg.cmdBrowseSphone.PerformClick()
							 ' The items are sorted so the test does not depend on listing order.
							 ' IPSM is listed because the program creates IPSM/Windows/Start
							 ' Menu/RSD Sync on the device when it starts.
							 Assert.Equal(New Object() {"", "\Docs", "\IPSM"}, dlg.lstFiles.Items.Cast(Of Object)().OrderBy(Function(o) CStr(o)).ToArray())
							 ' Setting SelectedItem raises SelectedIndexChanged, which opens the
							 ' folder, stores it in the path box and relists the folder's
							 ' subfolders.
							 dlg.lstFiles.SelectedItem = "\Docs"
							 Assert.Equal("\Docs", dlg.txtSphonePath.Text)
							 Assert.True(dlg.lstFiles.Items.Contains("\Docs\Sub"))
							 dlg.lstFiles.SelectedItem = "\Docs\Sub"
							 Assert.Equal("\Docs\Sub", f.txtSPVpath.Text)
							 Assert.Equal("\Docs\Sub", Saved("SPDir.txt"))
							 ' Neither the blank entry nor the empty selection that clearing the list leaves on
							 ' Windows (Mono raises no event for it) is a folder.
							 dlg.lstFiles.SelectedItem = ""
							 dlg.lstFiles.SelectedIndex = -1
							 ' Both selections were ignored: the path box and SPDir.txt still hold
							 ' the last folder that was opened.
							 Assert.Equal("\Docs\Sub", dlg.txtSphonePath.Text)
							 Assert.Equal("\Docs\Sub", Saved("SPDir.txt"))
							 ' Up from \Docs\Sub keeps \Docs\ and drops the trailing backslash to
							 ' give \Docs. Up again gives \, the root, so Up is disabled and \ is
							 ' saved unchanged.
							 dlg.cmdUp.PerformClick()
							 Assert.Equal("\Docs", dlg.txtSphonePath.Text)
							 Assert.True(dlg.cmdUp.Enabled)
							 dlg.cmdUp.PerformClick()
							 Assert.Equal("\", dlg.txtSphonePath.Text)
							 Assert.False(dlg.cmdUp.Enabled)
							 Assert.Equal("\", Saved("SPDir.txt"))
							 ' Command1 closes the browser, which lets Command2's click return,
							 ' and no browser may be left open after it.
							 dlg.Command1.PerformClick()
						 End Sub)
				f.Command2.PerformClick()
				Assert.Empty(Application.OpenForms.OfType(Of frmSphoneDir)())
			End Sub)
	End Sub

	<Fact>
	Public Sub WithNoDeviceTheDeviceBrowserSaysSo()
		' With the device folder deleted there is nothing to list, so the browser shows its two
		' connection lines rather than a message box.
		Directory.Delete(Setup())
		Run(Sub(f As Form1)
				WhenIdle(Sub()
							 Dim dlg As frmSphoneDir = OpenForm(Of frmSphoneDir)()
							 dlg.cmdBrowseSphone.PerformClick()
							 ' The items are not sorted here: exactly these two lines must appear,
							 ' in this order.
							 Assert.Equal(New Object() {"Unable to Get File List.", "Make sure device is properly connected."}, dlg.lstFiles.Items.Cast(Of Object)().ToArray())
							 dlg.Close()
						 End Sub)
				f.Command2.PerformClick()
			End Sub)
	End Sub

	<Fact>
	Public Sub AdditionalDirectoriesBrowsesAndSavesEachOfTheFivePairs()
		Dim device As String = Setup()
		' The same \Docs folder on the device serves all five pairs.
		Directory.CreateDirectory(Path.Combine(device, "Docs"))
		Run(Sub(f As Form1)
				' The Additional Directories window is not modal, so the test drives it and its
				' browsers directly, without WhenIdle.
				f.Command3.PerformClick()
				Dim dirs As frmDirectories = frmDirectories.DefInstance
				Assert.True(dirs.Visible)
				Dim pcBoxes() As TextBox = {dirs.txtpcdir1, dirs.txtPCdir2, dirs.txtPCdir3, dirs.txtPCdir4, dirs.txtPCdir5}
				Dim spBoxes() As TextBox = {dirs.txtSPVpath1, dirs.txtSPVpath2, dirs.txtSPVpath3, dirs.txtSPVpath4, dirs.txtSPVpath5}
				Dim pcButtons() As Button = {dirs.cmdBrowsePC1, dirs.cmdBrowsePC2, dirs.cmdBrowsePC3, dirs.cmdBrowsePC4, dirs.cmdBrowsePC5}
				Dim spButtons() As Button = {dirs.cmdBrowseSP1, dirs.cmdBrowseSP2, dirs.cmdBrowseSP3, dirs.cmdBrowseSP4, dirs.cmdBrowseSP5}
				For i As Integer = 1 To 5
					Dim picked As String = NewFolder()
					Environment.SetEnvironmentVariable("WIN32_BROWSE_FOLDER", picked)
					pcButtons(i - 1).PerformClick()
					Assert.Equal(picked, pcBoxes(i - 1).Text)
					Assert.Equal(picked, Saved("PCDir" & i & ".txt"))

					spButtons(i - 1).PerformClick()
					Assert.False(dirs.Enabled)
					' Pair i's browser is frmSphonedir(i + 1), the order in which
					' cmdBrowseSP_Click maps the buttons. It is reached late-bound through Object
					' because the five browsers are separate classes.
					Dim browser As Object = Application.OpenForms.Cast(Of Form)().Single(Function(o) o.Name = "frmSphonedir" & (i + 1))
					browser.cmdBrowseSphone.PerformClick()
					browser.lstFiles.SelectedItem = "\Docs"
					If i = 1 Then DoubleClick(browser.lstFiles)
					' The browser writes straight into its pair's box and file; for example, pair
					' 2's browser sets txtSPVpath2 and SPDir2.txt.
					Assert.Equal("\Docs", spBoxes(i - 1).Text)
					Assert.Equal("\Docs", Saved("SPDir" & i & ".txt"))
					browser.lstFiles.SelectedItem = ""
					If i = 1 Then DoubleClick(browser.lstFiles)
					browser.lstFiles.SelectedIndex = -1
					Assert.Equal("\Docs", Saved("SPDir" & i & ".txt"))
					browser.cmdUp.PerformClick()
					' Going up from \Docs reaches the root \, which is stored without trimming.
					Assert.Equal("\", spBoxes(i - 1).Text)
					Assert.Equal("\", Saved("SPDir" & i & ".txt"))
					Assert.False(browser.cmdUp.Enabled)
					browser.Command1.PerformClick()
					' Closing the browser enables the Additional Directories window again; the
					' message names the pair that failed.
					Assert.True(dirs.Enabled, "pair " & i)
				Next
				Environment.SetEnvironmentVariable("WIN32_BROWSE_FOLDER", Nothing)
				' A user close only hides the window, so Command3 shows the same instance, which
				' still holds pair 5's \.
				dirs.Close()
				Assert.False(dirs.Visible)
				f.Command3.PerformClick()
				Assert.Same(dirs, frmDirectories.DefInstance)
				Assert.Equal("\", dirs.txtSPVpath5.Text)
			End Sub)
	End Sub
End Class
