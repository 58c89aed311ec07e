''' <summary>
''' Tools > Add Contact. mnuAddAddress_Click puts the Find box's text into txtAddress first.
''' </summary>
Friend Class frmAddContact

    ''' <summary>
    ''' An empty address is refused and the dialog stays open, as frmFind and frmFilter refuse
    ''' empty text.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If txtAddress.Text = "" Then
            Msg = MsgBoxAPI("Please enter an email address.", MsgBoxStyle.Information, Nothing)
            txtAddress.Focus()
            Exit Sub
        End If
        AddContact(txtAddress.Text, txtFirstName.Text, txtLastName.Text)
        m_blnListDirty = True
        txtFirstName.Text = ""
        txtLastName.Text = ""
        Me.Close()
    End Sub

End Class
