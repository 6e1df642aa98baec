' Stand-in for Microsoft.VisualBasic.Compatibility.VB6, the VB6 compatibility library: the members
' that SymeTec calls.
Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Module Support
        ' The program's folder.
        Public Function GetPath() As String
            Return Application.StartupPath
        End Function

        ' The text of a list's item as the list shows it.
        Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function
    End Module

    ' A combo box that lists this machine's drives.
    Public Class DriveListBox
        Inherits ComboBox
        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            For Each drive As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives()
                Items.Add(drive.Name)
            Next
        End Sub
    End Class
End Namespace
