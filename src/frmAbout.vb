''' <summary>
''' Shows whether and to whom the program is registered, in the words that frmRegister writes
''' here when the user registers from this box.
''' </summary>
Friend Class frmAbout

    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        If Registered Then
            lblRegisteredTo.Text = "Registered to: " & RegisteredUser
            lblApp.Text = AppTitle
            cmdRegister.Visible = False
        Else
            lblRegisteredTo.Text = "This copy is not registered."
            lblApp.Text = AppTitle & " (unregistered)"
        End If
    End Sub

    Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click
        frmRegister.ShowDialog(Me)
    End Sub

End Class
