''' <summary>
''' Form that shows the bundled help file in an embedded browser.
''' </summary>
Public Class Help

    Private Sub Help_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.Navigate(Application.StartupPath & "\HelpFile.mht")
    End Sub
End Class
