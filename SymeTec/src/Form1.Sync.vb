' Runs a two-way file copy between a PC and a connected device when the Sync button is clicked.
' The first copy uses the directories typed into txtPCDir and txtSPVpath, and then up to five
' saved directory pairs are read from PCDirN.txt and spdirN.txt under GetPath(). For each pair the
' code pulls from the device with SregoCETPx1.PullFileEx, then pushes back with PushFileEx. It
' writes each outcome to List1 and, if chkLogSync is checked, appends the new List1 lines to
' sync.log. The control's PullInfo and PreFilePull handlers also add lines to List1, and Ctr
' tracks which lines have already been logged so a later write does not log them again.
Option Strict Off
Option Explicit On
Imports System.IO
Imports System.drawing
Imports Microsoft.VisualBasic.Compatibility.VB6
Partial Friend Class Form1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The device-side directory for the first copy. A value of just "\" is treated as the device
    ''' root when the wildcard is built.
    ''' </summary>
    Public WithEvents txtSPVpath As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The PC-side directory for the first copy. It is the destination of the pull, and with "\*.*"
    ''' appended it is the source of the push.
    ''' </summary>
    Public WithEvents txtPCDir As System.Windows.Forms.TextBox
    '''''''''''''''''''''''''''''''''''''
    '
    '   SYNCHRONIZE BUTTON CODE
    '
    '''''''''''''''''''''''''''''''''''''
	Public Sub Sync_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sync.Click
        ' The DoEvents calls below let the message loop run, so a second click could start this
        ' handler again in the middle of a run. Disabling the button blocks that, and it is
        ' enabled again on both the normal exit and the error exit.
        Sync.Enabled = False

        ' These are declared As Object so they can hold Nothing until the first LineInput. With
        ' Option Strict Off they pass to Replace through late conversion.
        Dim PCLine As Object
        Dim SPLine As Object
        Dim sPcDir As String, sSpVDir As String
        Dim sPairPCDir As String, MyDir As String
        Dim sPairSPDir As String
        ' This file number comes from FreeFile and is used only for sync.log. The pair files
        ' always use the fixed number 1.
        Dim iFilePC As Short

        Dim I As Short
        Dim Ctr As Short
        Try
            sPcDir = txtPCDir.Text
            sSpVDir = txtSPVpath.Text
            ' Ctr is the first line of List1 not yet logged.
            Ctr = List1.Items.Count
            System.Windows.Forms.Application.DoEvents()

            ' A root of "\" already ends in a separator, so the wildcard is added directly: "\"
            ' becomes "\*.*", while "\Docs" becomes "\Docs\*.*".
            If sSpVDir = "\" Then
                MyDir = sSpVDir & "*.*"
            Else
                MyDir = sSpVDir & "\*.*"
            End If
            System.Windows.Forms.Application.DoEvents()
            ' Blanking both labels before each copy means a success text from the previous pair is
            ' not left showing when the current pair has nothing to copy.
            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()
            ' Copies device files matching MyDir into sPcDir. Every pull and push in this handler
            ' passes the same "/d" option string. A True result writes the success text to both
            ' List1 and Label2; a False result is reported only as having nothing to copy, and the
            ' code draws no other distinction.
            If SregoCETPx1.PullFileEx(MyDir, sPcDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            ' A blank List1 line separates the pull result from the push result, and the log keeps
            ' these blank lines too.
            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()
            ' The push runs after the pull, so files pulled a moment ago are already in the PC
            ' directory when the push reads it. The PC path always gets "\*.*" appended with no
            ' root check: "C:\Data" becomes "C:\Data\*.*".
            If SregoCETPx1.PushFileEx(sPcDir & "\*.*", sSpVDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If
            Me.List1.Items.Add("")
            ' List1 is never cleared in this handler, so each log write starts at Ctr and moves it
            ' on: no line is logged twice.
            If chkLogSync.CheckState = CheckState.Checked Then
                ' FreeFile returns a number not in use, so the log cannot collide with file number
                ' 1. Append mode adds to the end of sync.log and creates the file if it is
                ' missing.
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                ' The loop logs only the lines added since the last write. For example, with Ctr =
                ' 10 and 16 items, items 10 to 15 are written and Ctr becomes 16. If logging is
                ' off at this point, Ctr does not advance, so a later write in the same run, after
                ' the box has been checked during a DoEvents, also picks up these lines.
                For I = Ctr To List1.Items.Count - 1
                    ' WriteLine writes each item as a quoted field, so every log line appears in
                    ' double quotes.
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If

            ProgressBar.Value = 0
            ' Only the picture is hidden here; the progress bar stays visible, with its value
            ' reset.
            Picture1.Visible = False
            ProgressBar.Value = 0
            System.Windows.Forms.Application.DoEvents()
            PCLine = Nothing

            ' Closing number 1 before opening it frees that number if an earlier run stopped
            ' between an open and its close, so the FileOpen that follows can use it.
            FileClose(1)

            FileOpen(1, GetPath() & "\PCDir1.txt", OpenMode.Input)

            ' Only the last line of the file is kept. If the file is empty, PCLine stays Nothing.
            Do While Not EOF(1)
                PCLine = LineInput(1)
            Loop

            ' Stripping quotes lets a stored line that carries quotes be used as a path: "C:\Data"
            ' with its quotes becomes C:\Data.
            sPairPCDir = Replace(PCLine, ControlChars.Quote, "")

            FileClose(1)


            SPLine = Nothing

            FileClose(1)

            FileOpen(1, GetPath() & "\spdir1.txt", OpenMode.Input)
            Do While Not EOF(1)
                SPLine = LineInput(1)
            Loop

            sPairSPDir = Replace(SPLine, ControlChars.Quote, "")

            FileClose(1)


            ' The browse prompt text, matched exactly, marks a pair that was never chosen. The
            ' jump skips the whole pair, including its log write, and moves on to the next pair.
            If sPairPCDir = "Please Click On The Browse Button To Select A Directory On The PC" Then
                GoTo NO1
            End If

            If sPairSPDir = "Please Click On The Browse Button To Select A Directory On The Smartphone" Then
                GoTo NO1
            End If


            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()
            ' For saved pairs the device path is passed to the pull as stored, with nothing
            ' appended. Only the PC path gets "\*.*", and only for the push.
            If SregoCETPx1.PullFileEx(sPairSPDir, sPairPCDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PushFileEx(sPairPCDir & "\*.*", sPairSPDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If

            Me.List1.Items.Add("")

            ' This is the same incremental log write as for the first copy. It starts from the Ctr
            ' left by that write, or by an earlier one.
            If chkLogSync.CheckState = CheckState.Checked Then
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                For I = Ctr To List1.Items.Count - 1
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If

            Me.ProgressBar.Value = 0

            Me.Picture1.Visible = False
            Me.ProgressBar.Value = 0

' NO1 is reached both by falling through after pair 1 and by the skip jumps. From here, pair 2 is
' read and synced in the same way as pair 1.
NO1:
            System.Windows.Forms.Application.DoEvents()
            PCLine = Nothing
            FileClose(1)
            ' The same close-then-open of number 1 applies, and as with pair 1, only the last line
            ' of each pair file is used.
            FileOpen(1, GetPath() & "\PCDir2.txt", OpenMode.Input)
            Do While Not EOF(1)
                PCLine = LineInput(1)
            Loop

            sPairPCDir = Replace(PCLine, ControlChars.Quote, "")

            FileClose(1)


            SPLine = Nothing
            FileClose(1)
            FileOpen(1, GetPath() & "\spdir2.txt", OpenMode.Input)

            Do While Not EOF(1)
                SPLine = LineInput(1)
            Loop

            sPairSPDir = Replace(SPLine, ControlChars.Quote, "")

            FileClose(1)


            ' If either side of pair 2 still holds the prompt text, nothing is copied for the
            ' pair; the checks compare against the same exact strings used for pair 1.
            If sPairPCDir = "Please Click On The Browse Button To Select A Directory On The PC" Then
                GoTo NO2
            End If

            If sPairSPDir = "Please Click On The Browse Button To Select A Directory On The Smartphone" Then
                GoTo NO2
            End If

            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PullFileEx(sPairSPDir, sPairPCDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PushFileEx(sPairPCDir & "\*.*", sPairSPDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If
            Me.List1.Items.Add("")
            If chkLogSync.CheckState = CheckState.Checked Then
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                For I = Ctr To List1.Items.Count - 1
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If

            Me.ProgressBar.Value = 0
            Me.Picture1.Visible = False
            Me.ProgressBar.Value = 0

' NO2 begins pair 3. Each label NOn marks the start of pair n+1, and a skip from any pair lands on
' the next label.
NO2:
            System.Windows.Forms.Application.DoEvents()
            PCLine = Nothing
            FileClose(1)
            FileOpen(1, GetPath() & "\PCDir3.txt", OpenMode.Input)
            Do While Not EOF(1)
                PCLine = LineInput(1)
            Loop

            sPairPCDir = Replace(PCLine, ControlChars.Quote, "")

            FileClose(1)


            SPLine = Nothing
            FileClose(1)

            FileOpen(1, GetPath() & "\spdir3.txt", OpenMode.Input)
            Do While Not EOF(1)
                SPLine = LineInput(1)
            Loop

            sPairSPDir = Replace(SPLine, ControlChars.Quote, "")

            FileClose(1)


            If sPairPCDir = "Please Click On The Browse Button To Select A Directory On The PC" Then
                GoTo NO3
            End If

            If sPairSPDir = "Please Click On The Browse Button To Select A Directory On The Smartphone" Then
                GoTo NO3
            End If

            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PullFileEx(sPairSPDir, sPairPCDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PushFileEx(sPairPCDir & "\*.*", sPairSPDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If
            Me.List1.Items.Add("")
            If chkLogSync.CheckState = CheckState.Checked Then
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                For I = Ctr To List1.Items.Count - 1
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If


            Me.ProgressBar.Value = 0

            Me.Picture1.Visible = False
            Me.ProgressBar.Value = 0

' NO3 begins pair 4, read from PCDir4.txt and spdir4.txt.
NO3:
            System.Windows.Forms.Application.DoEvents()
            PCLine = Nothing
            FileClose(1)
            FileOpen(1, GetPath() & "\PCDir4.txt", OpenMode.Input)
            Do While Not EOF(1)
                PCLine = LineInput(1)
            Loop

            sPairPCDir = Replace(PCLine, ControlChars.Quote, "")

            FileClose(1)


            SPLine = Nothing
            FileClose(1)

            FileOpen(1, GetPath() & "\spdir4.txt", OpenMode.Input)
            Do While Not EOF(1)
                SPLine = LineInput(1)
            Loop

            sPairSPDir = Replace(SPLine, ControlChars.Quote, "")

            FileClose(1)


            If sPairPCDir = "Please Click On The Browse Button To Select A Directory On The PC" Then
                GoTo NO4
            End If

            If sPairSPDir = "Please Click On The Browse Button To Select A Directory On The Smartphone" Then
                GoTo NO4
            End If

            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PullFileEx(sPairSPDir, sPairPCDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()
            If SregoCETPx1.PushFileEx(sPairPCDir & "\*.*", sPairSPDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If
            Me.List1.Items.Add("")
            If chkLogSync.CheckState = CheckState.Checked Then
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                For I = Ctr To List1.Items.Count - 1
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If

            Me.ProgressBar.Value = 0
            Me.Picture1.Visible = False
            Me.ProgressBar.Value = 0
' NO4 begins pair 5, the last saved pair.
NO4:
            System.Windows.Forms.Application.DoEvents()
            PCLine = Nothing
            FileClose(1)
            FileOpen(1, GetPath() & "\PCDir5.txt", OpenMode.Input)
            Do While Not EOF(1)
                PCLine = LineInput(1)
            Loop

            sPairPCDir = Replace(PCLine, ControlChars.Quote, "")

            FileClose(1)


            SPLine = Nothing
            FileClose(1)

            FileOpen(1, GetPath() & "\spdir5.txt", OpenMode.Input)
            Do While Not EOF(1)
                SPLine = LineInput(1)
            Loop

            sPairSPDir = Replace(SPLine, ControlChars.Quote, "")

            FileClose(1)
            System.Windows.Forms.Application.DoEvents()

            ' Skipping pair 5 jumps to NO5, the end of the Try block, so the run ends normally and
            ' the button is enabled again.
            If sPairPCDir = "Please Click On The Browse Button To Select A Directory On The PC" Then
                GoTo NO5
            End If

            If sPairSPDir = "Please Click On The Browse Button To Select A Directory On The Smartphone" Then
                GoTo NO5
            End If

            Me.ProgressBar.Visible = True
            Me.Picture1.Visible = True
            Me.Label2.Text = " "
            Me.Label3.Text = " "
            System.Windows.Forms.Application.DoEvents()

            If SregoCETPx1.PullFileEx(sPairSPDir, sPairPCDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync From Device Completed Successfully.")

                Me.Label2.Text = "File Sync From Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No files To Copy From The Device")

            End If

            Me.List1.Items.Add("")
            System.Windows.Forms.Application.DoEvents()

            If SregoCETPx1.PushFileEx(sPairPCDir & "\*.*", sPairSPDir, "/d") Then
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("File Sync To Device Completed Successfully.")

                Me.Label3.Text = "File Sync To Device Completed Successfully."

            Else
                System.Windows.Forms.Application.DoEvents()

                Me.List1.Items.Add("No Files To Copy To The Device")

            End If

            Me.List1.Items.Add("")
            If chkLogSync.CheckState = CheckState.Checked Then
                iFilePC = FreeFile()
                FileOpen(iFilePC, GetPath() & "\sync.log", OpenMode.Append)
                For I = Ctr To List1.Items.Count - 1
                    WriteLine(iFilePC, GetItemString(List1, I))
                Next I
                FileClose(iFilePC)
                Ctr = List1.Items.Count
            End If

            Me.ProgressBar.Value = 0
            Me.Picture1.Visible = False
            Me.ProgressBar.Value = 0
' Both a completed pair 5 and a skipped one reach this point, and it leads to the normal exit.
NO5:
        Catch ex As Exception

            ' Any exception ends the whole run here, and its message is shown. That includes a
            ' missing PCDirN.txt or spdirN.txt, which FileOpen in Input mode cannot open. Pairs
            ' after the failing one are not synced.
            MsgBox(ex.Message)
            ' Exit Sub leaves before the enable that follows End Try, so this line is the only one
            ' that restores the button on the error path.
            Me.Sync.Enabled = True
            Exit Sub
        End Try
        ' This enable runs only when every step finished without an exception.
        Me.Sync.Enabled = True

    End Sub
    ''' <summary>
    ''' Handles the control's PullInfo event. It adds a header line stamped with DateString and
    ''' TimeString, then a blank line, and then sets the bar's range to 0 to 1. These lines go into
    ''' List1 ahead of later log writes, so they reach sync.log when logging is on.
    ''' </summary>
    Private Sub SregoCETPx1_PullInfo(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PullInfoEvent) Handles SregoCETPx1.PullInfo


        ' DateString is in month-day-year form with dashes, and TimeString is in 24-hour
        ' hours:minutes:seconds form.
        List1.Items.Add("Synchronize Files From The Device " & DateString & " " & TimeString)
        List1.Items.Add("")
        Me.ProgressBar.Value = -1

        Me.ProgressBar.Minimum = 0
        ' With a maximum of 1, the bar has only two positions, empty and full.
        Me.ProgressBar.Maximum = 1
    End Sub
    '''''''''''''''''''''''''''''''''
    '
    '   SREGOCETP CODE
    '
    '''''''''''''''''''''''''''''''''
    Private Sub SregoCETPx1_PreFilePull(ByVal eventSender As System.Object, ByVal eventArgs As AxSREGOCETPXLib._DSregoCETPxEvents_PreFilePullEvent) Handles SregoCETPx1.PreFilePull

        ' Handles PreFilePull by adding three lines to List1 for each file: its source, its
        ' destination and its size.
        List1.Items.Add("Source: " & eventArgs.sourceFile)
        List1.Items.Add("Destination: " & eventArgs.destFile)
        ' Str puts a leading space before a positive number, so a 1024-byte file is shown as
        ' "Size:  1024 bytes", with two spaces after the colon.
        List1.Items.Add("Size: " & Str(eventArgs.size) & " bytes")
        ' DoEvents lets List1 repaint after each file's lines are added, so the list grows on
        ' screen during a copy of many files.
        System.Windows.Forms.Application.DoEvents()

    End Sub
End Class
