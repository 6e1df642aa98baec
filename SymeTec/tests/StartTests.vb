Imports System.IO

Public Class StartTests
	<Fact>
	Public Sub StartShowsTheTrialTheSavedFoldersAndThePromptsAndMakesTheDeviceFolder()
		' Only PCDir.txt and SPDir1.txt are given folders. Every other folder file is empty, and
		' those boxes show the prompts instead.
		Dim device As String = Setup("PCDir.txt", "/data/pc", "SPDir1.txt", "\Docs")
		Run(Sub(f As Form1)
				' Exactly one Form1 is open, and it is the default instance that Run passes to
				' check.
				Assert.Same(Application.OpenForms.OfType(Of Form1)().Single(), f)
				Assert.Equal("Rubber Stamped Data Sync", f.Text)
				Assert.Equal("Days Left Until Trial Expires: 30", f.lblDaysLeft.Text)
				Assert.Equal("/data/pc", f.txtPCDir.Text)
				Assert.Equal(SPPrompt, f.txtSPVpath.Text)
				Assert.Equal(PCPrompt, frmDirectories.DefInstance.txtpcdir1.Text)
				Assert.Equal("\Docs", frmDirectories.DefInstance.txtSPVpath1.Text)
				Assert.Equal(SPPrompt, frmDirectories.DefInstance.txtSPVpath5.Text)
				' Starting the program also creates this folder on the device.
				Assert.True(Directory.Exists(Path.Combine(device, "IPSM/Windows/Start Menu/RSD Sync")))
			End Sub)
	End Sub
End Class
