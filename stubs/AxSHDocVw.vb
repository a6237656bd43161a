' Stand-in for Internet Explorer's ActiveX browser control (AxSHDocVw), which needs COM and
' Windows. It reads the page it is sent to and runs no script, so nothing is posted anywhere.
Namespace AxSHDocVw
    Public Class DWebBrowserEvents2_DocumentCompleteEvent
    End Class

    Public Class DWebBrowserEvents2_NavigateErrorEvent
    End Class

    Public Class AxWebBrowser
        Inherits Control

        Public Event DocumentComplete(ByVal sender As Object, ByVal e As DWebBrowserEvents2_DocumentCompleteEvent)
        Public Event NavigateError(ByVal sender As Object, ByVal e As DWebBrowserEvents2_NavigateErrorEvent)

        Public Sub Navigate(ByVal url As String)
            Try
                Text = IO.File.ReadAllText(url)
            Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
                RaiseEvent NavigateError(Me, New DWebBrowserEvents2_NavigateErrorEvent)
                Return
            End Try
            RaiseEvent DocumentComplete(Me, New DWebBrowserEvents2_DocumentCompleteEvent)
        End Sub
    End Class
End Namespace
