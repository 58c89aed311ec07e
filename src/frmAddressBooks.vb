''' <summary>
''' Lists Outlook's address books; OK adds the chosen one's entries as contacts.
''' </summary>
Friend Class frmAddressBooks

    Private Sub frmAddressBooks_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Cleared first so each load starts empty. If Outlook fails to open, the list stays empty
        ' and OK does nothing.
        lstAddressBooks.Items.Clear()
        Try
            OpenOutlookSession()
        Catch ex As Exception
            ShowHourGlass(False)
            Msg = MsgBoxAPI("An error occurred while trying to load Outlook." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try
        ' Names are added in collection order, which cmdOK_Click relies on to map a row back to
        ' its list.
        For Each List As Outlook.AddressList In m_OutlookNameSpace.AddressLists
            lstAddressBooks.Items.Add(List.Name)
        Next
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        If lstAddressBooks.SelectedIndex < 0 Then Exit Sub
        ' Outlook collections start at 1, so list row 0 maps to AddressLists(1).
        For Each Entry As Outlook.AddressEntry In m_OutlookNameSpace.AddressLists(lstAddressBooks.SelectedIndex + 1).AddressEntries
            AddContact(Entry.Address, Entry.Name)
        Next
        m_blnListDirty = True
        Me.Close()
    End Sub

    Private Sub frmAddressBooks_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, whether OK or Cancel, so CloseOutlookSession is called however the
        ' dialog ends.
        CloseOutlookSession()
        ResetStatusBarText()
    End Sub

End Class
