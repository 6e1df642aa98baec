' Main form for the tool, holding its menu and button handlers, which open other forms, show
' version text, hide the window or end the application. A shared default instance is kept through
' DefInstance and the constructor. taga records every control's layout into the array c, and mudar
' later reapplies one stored column scaled by x and y. Also held here: a 13-code character shift,
' a registry-backed log checkbox and a shared check for another running copy.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class Form1
    Inherits System.Windows.Forms.Form
	' Column 0 stays empty: taga fills from column 1, and Form1_Resize reads from 1.
	Dim c(6, 0) As String
	Dim T As Boolean
	Dim xx, yy As Integer
	Public WithEvents chkLogSync As System.Windows.Forms.CheckBox

	Public Sub New()
		MyBase.New()
		' The constructor stores itself as the default instance only when none exists and either
		' DefInstance is building it or the entry point's declaring type is Initialize.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception from the reflection lookup is swallowed, leaving the default
				' instance unset.
				Try 
					'For the start-up form, the form that Initialize runs is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is GetType(Initialize) Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	#Region "Upgrade Support "
		Private Shared m_vb6FormDefInstance As Form1
		Private Shared m_InitializingDefInstance As Boolean
		Public Shared  Property DefInstance() As Form1
			Get
				' A new form is made when none exists or the old one was disposed; the flag set
				' around New lets the constructor store itself before the Get returns it.
				If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
					m_InitializingDefInstance = True
					m_vb6FormDefInstance = New Form1
					m_InitializingDefInstance = False
				End If
				DefInstance = m_vb6FormDefInstance
			End Get
			Set
				m_vb6FormDefInstance = Value
			End Set
		End Property
	#End Region
	
	''' <summary>
	''' Adds 13 to each character code of the first lLEn characters, so "A" (65) becomes "N" (78).
	''' lLEn must not exceed the string length, because Asc fails on the empty string Mid returns.
	''' </summary>
	Private Function ENCRYPT(ByRef sString As String, ByRef lLEn As Integer) As String

        Dim i As Integer
        Dim j As Integer
		
		For i = 1 To lLEn
			j = Asc(Mid(sString, i, 1)) + 13
			ENCRYPT = ENCRYPT & Chr(j)
		Next i
	End Function
	
	''' <summary>
	''' Subtracts 13 from each code, reversing ENCRYPT for plain ASCII text, so "N" becomes "A".
	''' </summary>
	Private Function DECRYPT(ByRef sString As String, ByRef lLEn As Integer) As String

        Dim i As Integer
        Dim j As Integer

        For i = 1 To lLEn
            j = Asc(Mid(sString, i, 1)) - 13
            DECRYPT = DECRYPT & Chr(j)
        Next i
    End Function
	
	''' <summary>
	''' Opening the menu shows the same message box as clicking it.
	''' </summary>
	Public Sub About_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles About.Popup
		About_Click(eventSender, eventArgs)
	End Sub
	
	Public Sub About_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles About.Click
        MsgBox("Contoso Ledger Tool" & Chr(169) & " Version 1.0.1" & vbCr & "Copyright" & Chr(169) & " Contoso Ledger (CL) 2003")
	End Sub
	
	Private Sub chkLogSync_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkLogSync.CheckStateChanged
		Dim sKey As String = "logfile"
		
		' Writes "1" or "0" under RSSYNC, Settings, logfile; the Indeterminate state writes
		' nothing.
		If chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked Then
			SaveSetting("RSSYNC", "Settings", sKey, "1")
			chkLogSync.CheckState = System.Windows.Forms.CheckState.Checked
		ElseIf chkLogSync.CheckState = System.Windows.Forms.CheckState.Unchecked Then
			SaveSetting("RSSYNC", "Settings", sKey, "0")
		End If
	End Sub
	
    Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		' ShowDialog blocks until this form closes, and Owner keeps it above Form1.
		Dim MySec As New frmSphoneDir
		MySec.Owner = Me
		MySec.ShowDialog()
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		frmDirectories.DefInstance.Visible = True
	End Sub
	
	Private Sub Command4_Click()
		BrowseForFolder(DefInstance)
	End Sub
	
	Public Sub Exit_Renamed_Popup(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Renamed.Popup
		Exit_Renamed_Click(eventSender, eventArgs)
	End Sub
	
    Public Sub Exit_Renamed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Exit_Renamed.Click
		Application.Exit()
	End Sub
	
	Private Sub ExitButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ExitButton.Click
		Application.Exit()
	End Sub
	
	Private Sub Minime_Click()
        DefInstance.WindowState = System.Windows.Forms.FormWindowState.Minimized
	End Sub
	
	Private Sub FakeExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FakeExit.Click
		Application.Exit()
	End Sub
	
    Private Sub Minimize_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Minimize.Click
		' Hides rather than closes, so the form and its state stay loaded.
		Me.Hide()
	End Sub
	
	Private Sub taga(ByVal ct As Object, ByVal w As Long, ByVal h As Long)
		
        Dim f As System.Windows.Forms.Control
		Dim cont As Integer
		Dim d As Integer
		
		
        ' Walks the controls depth-first, storing a parent before its children. The walk at this
        ' level stops at the first control with an empty Name, and w and h are not read.
        For Each f In ct.Controls
            If f.Name = "" Then Exit For
            d = c.GetUpperBound(1)
            ' ReDim Preserve can only grow the last dimension, so each control gets a new column
            ' of seven rows. c is dimensioned with column 0 alone, so the first control goes into
            ' column 1. For example, if d is 3, the control is stored in column 4.
            ReDim Preserve c(6, d + 1)
            c(0, d + 1) = f.Name
            c(1, d + 1) = CStr(f.Left)
            c(2, d + 1) = CStr(f.Top)
            c(3, d + 1) = CStr(f.Width)
            c(4, d + 1) = CStr(f.Height)
            c(5, d + 1) = CStr(f.Font.Size)
            c(6, d + 1) = CStr(f.Font.Style)
            cont = f.Controls.Count
            If cont > 0 Then Call taga(f, f.Width, f.Height)
        Next
    End Sub
	
	Private Sub mudar(ByVal cm As Object, ByVal s As String, ByVal n As Integer, ByVal x As Double, ByVal y As Double)
		
        Dim fonte As System.Windows.Forms.Control
		
        ' Scales the control named s from column n of c, using x across and y down. The font uses
        ' the smaller factor, so x=1.5, y=1.2 and stored size 10 give 12 points.
        For Each fonte In cm.controls
            If fonte.Name = s Then
                fonte.Left = CDbl(c(1, n)) * x
                fonte.Top = CDbl(c(2, n)) * y
                fonte.Width = CDbl(c(3, n)) * x
                fonte.Height = CDbl(c(4, n)) * y
                If x < y Then
                    fonte.Font = New System.Drawing.Font(fonte.Font.Name, CDbl(c(5, n)) * x)
                Else
                    fonte.Font = New System.Drawing.Font(fonte.Font.Name, CDbl(c(5, n)) * y)
                End If
                ' The style is applied in a second step because the line above sets only the size;
                ' building from the current font keeps that new size.
                fonte.Font = New System.Drawing.Font(fonte.Font, CInt(c(6, n)))
                Exit For
            Else
                ' Exit For leaves only the current level, so after a match deeper down, the
                ' caller's loop keeps checking later siblings.
                Call mudar(fonte, s, n, x, y)
            End If
        Next
    End Sub
	
    Private Sub StartSmart_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles StartSmart.CheckStateChanged

    End Sub

    Public Shared Function findPreviousInstance() As Boolean

        'searches for process with same name: when another one runs, this copy exits.

        If UBound(System.Diagnostics.Process.GetProcessesByName( _
            System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            findPreviousInstance = True
            System.Windows.Forms.Application.Exit()
        End If
    End Function
End Class
