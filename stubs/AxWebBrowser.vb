' Stand-in for AxSHDocVw.AxWebBrowser, Internet Explorer's browser control. A renderer is not
' rebuilt here: the control keeps the address it is sent to and shows nothing.
Namespace AxSHDocVw
    Public Class AxWebBrowser
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public OcxState As AxHost.State
        Public ContainingControl As ContainerControl
        Public LocationURL As String

        Public Sub Navigate(ByVal URL As String)
            LocationURL = URL
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
