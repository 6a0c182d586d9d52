''' <summary>
''' Stores the user's accept or exit choice in a shared global flag, then closes the form.
''' </summary>
Public Class Disclaimer
    Private Sub cmdAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccept.Click
        GlobalVariables.Disclaimer_Accepted = True
        Me.Close()
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' Exiting sets the flag to false, overwriting any earlier acceptance.
        GlobalVariables.Disclaimer_Accepted = False
        Me.Close()
    End Sub

End Class
