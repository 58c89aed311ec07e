''' <summary>
''' Shown by StartupCode.MAIN on the unregistered starts from the second on. MAIN fills the
''' labels; registering here lets the 31st start go on.
''' </summary>
Friend Class frmNag

    Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click
        frmRegister.ShowDialog(Me)
    End Sub

End Class
