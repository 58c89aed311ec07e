''' <summary>
''' Outlook's contact and message imports and the remove requests, against a mail store that the
''' test writes in its $HOME (Outlook's stand-in reads the folder that OUTLOOK_STORE names).
''' </summary>
Public Class OutlookTests

    ''' <summary>
    ''' Writes a mail store under $HOME, points OUTLOOK_STORE at its root and returns that root. The
    ''' store has three vCards in Contacts and six .eml files spread over Inbox, Inbox/Sub and
    ''' Inbox/Deleted Items. Every call rewrites the same files, so a test can call it again to
    ''' reset the store.
    ''' </summary>
    Private Shared Function WriteStore() As String
        ' Store first holds the path of ann.vcf. Bob's card has nothing after the semicolon, which
        ' gives him an empty first name in the import test.
        Dim Store As String = Ui.HomeFile("store/Contacts/ann.vcf", "BEGIN:VCARD" & vbCrLf & "N:Lee;Ann" & vbCrLf & "EMAIL;TYPE=INTERNET:ann@x.com" & vbCrLf & "END:VCARD" & vbCrLf)
        Ui.HomeFile("store/Contacts/bob.vcf", "BEGIN:VCARD" & vbCrLf & "N:Stone;" & vbCrLf & "EMAIL:bob@y.org" & vbCrLf & "END:VCARD" & vbCrLf)
        Ui.HomeFile("store/Contacts/cy.vcf", "BEGIN:VCARD" & vbCrLf & "N:Zed;Cy" & vbCrLf & "EMAIL:cy@z.net" & vbCrLf & "END:VCARD" & vbCrLf)
        ' Each entry is path|From|Subject. The two remove subjects differ in case and in where
        ' "remove" appears. Message 6 sits under Deleted Items, which the import test expects to
        ' be skipped.
        Dim Messages As String() = {"Inbox/1.eml|Ann Lee <ann@x.com>|Hello", "Inbox/2.eml|bob@y.org|Please REMOVE me",
                                    "Inbox/3.eml|dan@w.com|News", "Inbox/Sub/4.eml|eve@v.com|remove", "Inbox/Sub/5.eml|fay@u.com|Hi",
                                    "Inbox/Deleted Items/6.eml|gus@t.com|Old"}
        For Each Line As String In Messages
            Dim Part As String() = Line.Split("|"c)
            Ui.HomeFile("store/" & Part(0), "From: " & Part(1) & vbCrLf & "Subject: " & Part(2) & vbCrLf & vbCrLf & "Body" & vbCrLf)
        Next
        ' The two GetDirectoryName calls climb from store/Contacts/ann.vcf to store, the folder
        ' that holds both Contacts and Inbox.
        Store = Path.GetDirectoryName(Path.GetDirectoryName(Store))
        Environment.SetEnvironmentVariable("OUTLOOK_STORE", Store)
        Return Store
    End Function

    ''' <summary>Opens the store's Inbox in the folder picker and clicks OK.</summary>
    Private Shared Sub PickInbox(ByVal Dialog As Form)
        ' Searches every nested control for the first TreeView. Its selected node when the dialog
        ' opens is expected to be the store root.
        Dim Tree As TreeView = Ui.AllControls(Dialog).OfType(Of TreeView).First()
        Tree.SelectedNode.Expand()
        Tree.SelectedNode = Tree.SelectedNode.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "Inbox")
        ' First throws if the root has no Inbox child, which makes the test fail before OK is
        ' clicked.
        CType(Dialog.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ImportedContactsAreEveryContactOfTheContactsFolder()
        Ui.Run(Sub()
                   WriteStore()
                   Ui.NewList()
                   Main.mnuImportOutlookContacts.PerformClick()
                   ' Rows come out as address, first name and last name joined by tabs, so bob's
                   ' empty first name produces two adjacent tabs.
                   Assert.Equal({"ann@x.com" & vbTab & "Ann" & vbTab & "Lee", "bob@y.org" & vbTab & vbTab & "Stone", "cy@z.net" & vbTab & "Cy" & vbTab & "Zed"},
                                Enumerable.Range(0, 3).Select(Function(i) FormatContact(i)))
                   Assert.Equal(3, GetContactRowCount())
               End Sub)
    End Sub

    <Fact>
    Public Sub SendersOfAPickedFolderAndItsSubfoldersButDeletedItemsAreImported()
        Ui.Run(Sub()
                   WriteStore()
                   Ui.NewList()
                   Ui.Answer(Sub() Main.mnuImportOutlookMessages.PerformClick(), OnDialog:=AddressOf PickInbox)
                   Assert.Equal({"bob@y.org", "dan@w.com", "eve@v.com", "fay@u.com", "ann@x.com"}.OrderBy(Function(a) a), Ui.Addresses().OrderBy(Function(a) a))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressesOfARemoveFileAndSendersAskingForRemovalLeaveTheList()
        Ui.Run(Sub()
                   ' Only ann remains afterwards, so the blank line must be skipped and only the
                   ' text before eve's tab is taken as her address.
                   Dim RemoveFile As String = Ui.HomeFile("lists/removes.txt", "dan@w.com" & vbCrLf & vbCrLf & "eve@v.com" & vbTab & "Eve" & vbCrLf)
                   Ui.NewList("ann@x.com", "dan@w.com", "eve@v.com")
                   Ui.Answer(Sub() Main.ProcessRemoveRequestsToolStripMenuItem.PerformClick(),
                             OnDialog:=Sub(Dialog)
                                           ' The menu shows frmRemoves and then a file dialog. Any
                                           ' dialog that is not frmRemoves is treated as the file
                                           ' dialog.
                                           Dim Removes As frmRemoves = TryCast(Dialog, frmRemoves)
                                           If Removes Is Nothing Then
                                               Ui.ChooseFile(Dialog, RemoveFile)
                                           Else
                                               Removes.optRemoveFromFile.Checked = True
                                               Removes.cmdOK.PerformClick()
                                           End If
                                       End Sub)
                   Assert.Equal({"ann@x.com"}, Ui.Addresses())
                   ' The remove file is closed: no descriptor of this process points at it.
                   Using Find As Process = Process.Start(New ProcessStartInfo("find", "/proc/" & Process.GetCurrentProcess().Id & "/fd/ -lname " & RemoveFile) With {.RedirectStandardOutput = True, .UseShellExecute = False})
                       Assert.Equal("", Find.StandardOutput.ReadToEnd())
                   End Using
                   ' Resets the store. The 7.eml written next is deleted in Finally so that later
                   ' tests reading Inbox never see it.
                   WriteStore()
                   ' A message asking for removal from no sender removes no one.
                   Dim NoSender As String = Ui.HomeFile("store/Inbox/7.eml", "From: " & vbCrLf & "Subject: remove" & vbCrLf & vbCrLf & "Body" & vbCrLf)
                   ' Bob appears twice, in two letter cases. The expected result removes both bob
                   ' rows (the "2 contacts removed"), keeps eve despite her "remove" message in
                   ' Sub, and removes no one for the empty sender of 7.eml.
                   Ui.NewList("ann@x.com", "bob@y.org", "BOB@y.org", "dan@w.com", "eve@v.com")
                   Try
                       Ui.Answer(Sub() Main.ProcessRemoveRequestsToolStripMenuItem.PerformClick(),
                                 OnDialog:=Sub(Dialog)
                                               Dim Removes As frmRemoves = TryCast(Dialog, frmRemoves)
                                               If Removes Is Nothing Then
                                                   PickInbox(Dialog)
                                               Else
                                                   Removes.optRemoveFromOutlook.Checked = True
                                                   Removes.txtSubject.Text = "remove"
                                                   Removes.cmdOK.PerformClick()
                                               End If
                                           End Sub)
                   Finally
                       File.Delete(NoSender)
                   End Try
                   Assert.Equal({"ann@x.com", "dan@w.com", "eve@v.com"}, Ui.Addresses())
                   Assert.Equal("2 contacts removed.", Main.stbMain.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub WithoutAStoreOutlookCannotLoad()
        Ui.Run(Sub()
                   ' With OUTLOOK_STORE unset, loading fails. Answer then records the text of the
                   ' error box.
                   Environment.SetEnvironmentVariable("OUTLOOK_STORE", Nothing)
                   Ui.NewList()
                   Ui.Answer(Sub() ImportOutlookContacts())
                   Assert.StartsWith("An error occurred while trying to load Outlook.", Ui.Messages.Single())
                   Assert.Equal(0, GetContactRowCount())
               End Sub)
    End Sub

End Class
