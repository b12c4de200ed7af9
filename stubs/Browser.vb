' Stand-in for the host's embedded browser control (CefSharpBrowserControls). Not a browser: a
' plain control that keeps the address it was sent to and shows it.

Namespace CefSharpBrowserControls

    Public Class CefSharpBrowserWinForms
        Inherits Label

        Public ReadOnly Property Address As String = ""

        Public Sub Navigate(url As String)
            _Address = url
            Text = url
        End Sub
    End Class

End Namespace
