''' <summary>
''' Runs Form1 as the application's main window; any exception that escapes is shown in a message
''' box before the application exits.
''' </summary>
Public Class Initialize
    <System.STAThread()> _
    Public Shared Sub Main()
        Try
            Dim myForm As Form1
            myForm = New Form1()
            Application.Run(myForm)
        Catch ex As Exception
            MsgBox(ex.Message)
            Application.Exit()
        End Try
    End Sub
End Class
