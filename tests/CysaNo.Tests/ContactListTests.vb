Imports System.Text.RegularExpressions

''' <summary>
''' Tests drive the contact list from its menu handlers and check the grid, the saved files, the
''' recent-file menu and the dirty flag. Each test runs inside Ui.Run. Actions that open a dialog go
''' through Ui.Answer, whose OnDialog callback fills in and confirms each dialog that opens, and the
''' message-box texts are then checked through Ui.Messages. PrintedPdfText is the one helper here:
''' it finds the PDF the print test produces and returns its text.
''' </summary>
Public Class ContactListTests

    <Fact>
    Public Sub OpenedListSavesBackUnchangedAndLandsInTheRecentFiles()
        Ui.Run(Sub()
                   ' Empty first and last names must come back as two adjacent tabs, so the
                   ' save-as check proves that blank fields survive the round trip byte for byte.
                   Dim ListText As String = "ann@x.com" & vbTab & "Ann" & vbTab & "Lee" & vbCrLf &
                                            "bob@y.org" & vbTab & vbTab & vbCrLf &
                                            "cy@z.net" & vbTab & "Cy" & vbTab & "Zed" & vbCrLf
                   Dim ListPath As String = Ui.HomeFile("lists/open.txt", ListText)
                   Dim SavedPath As String = Ui.HomeFile("lists/saved.txt")
                   Ui.NewList()
                   Ui.Answer(Sub() Main.mnuOpen_Click(Main.mnuOpen, EventArgs.Empty), OnDialog:=Sub(Dialog) Ui.ChooseFile(Dialog, ListPath))
                   Assert.Equal({"ann@x.com", "bob@y.org", "cy@z.net"}, Ui.Addresses())
                   ' The window title ends with the full path of the list that was just opened.
                   Assert.Equal("PC iMail 2006 (unregistered) - " & ListPath, Main.Text)
                   Ui.Answer(Sub() Main.mnuSaveAs_Click(Main.mnuSaveAs, EventArgs.Empty), OnDialog:=Sub(Dialog) Ui.ChooseFile(Dialog, SavedPath))
                   Assert.Equal(ListText, File.ReadAllText(SavedPath))
                   ' Recent files are numbered with an access key, newest first, so the save-as
                   ' path pushes the opened path down to the second entry.
                   Assert.Equal("&1 " & SavedPath, Main.mnuLastFileUsed_0.Text)
                   Assert.Equal("&2 " & ListPath, Main.mnuLastFileUsed_1.Text)
                   Ui.NewList()
                   ' Entry 1 is the list opened first, so its three rows come back into the
                   ' emptied list.
                   Main.mnuLastFileUsed_Click(Main.mnuLastFileUsed_1, EventArgs.Empty)
                   Assert.Equal(3, GetContactRowCount())
                   ' A changed new list is saved under a name asked for, not over the list opened before.
                   Dim NewPath As String = Ui.HomeFile("lists/new.txt")
                   Ui.NewList("new@x.com")
                   ' The flag is set by hand so that mnuNew takes the path that asks whether to
                   ' save.
                   m_blnListDirty = True
                   ' Yes answers the save prompt; the file dialog that follows is pointed at
                   ' NewPath rather than the earlier ListPath.
                   Ui.Answer(Sub() Main.mnuNew_Click(Main.mnuNew, EventArgs.Empty), DialogResult.Yes, Sub(Dialog) Ui.ChooseFile(Dialog, NewPath))
                   Assert.Equal(ListText, File.ReadAllText(ListPath))
                   Assert.Equal("new@x.com" & vbTab & vbTab & vbCrLf, File.ReadAllText(NewPath))
                   ' A recent file that is gone is reported, and the list still shows what is added.
                   File.Delete(NewPath)
                   ' Entry 0 is now NewPath, which was deleted just above.
                   Ui.Answer(Sub() Main.mnuLastFileUsed_Click(Main.mnuLastFileUsed_0, EventArgs.Empty))
                   Assert.Equal({"File not found at that location."}, Ui.Messages)
                   AddContact("after@x.com")
                   ' The failed open leaves the emptied list in place, so the only row is the one
                   ' added afterwards.
                   Assert.Equal({"after@x.com"}, Ui.Addresses())
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintedPagesHoldEveryContactLine()
        ' This is taken before printing, so any PDF written by this print has a write time at or
        ' after it.
        Dim Started As Date = Date.Now
        Ui.Run(Sub()
                   Ui.NewList()
                   For i As Integer = 1 To 150
                       AddContact("person" & i & "@example.com", "First" & i, "Last" & i)
                   Next
                   Ui.Answer(Sub() Main.mnuPrint_Click(Main.mnuPrint, EventArgs.Empty), OnDialog:=Sub(Dialog) CType(Dialog.AcceptButton, Button).PerformClick())
               End Sub)
        Dim Printed As String = PrintedPdfText(Started)
        For i As Integer = 1 To 150
            ' The trailing \s means that, for example, Last1 cannot be satisfied by the Last10
            ' line, and the escaped dot matches only a literal dot.
            Assert.Matches("person" & i & "@example\.com\s+First" & i & "\s+Last" & i & "\s", Printed)
        Next
    End Sub

    ''' <summary>
    ''' The text of the first PDF that the cups-pdf printer writes after Started, in the home
    ''' folder that the system gives this user (cups-pdf ignores $HOME).
    ''' </summary>
    Private Function PrintedPdfText(ByVal Started As Date) As String
        ' The sixth colon-separated field of the user's passwd line is the home folder.
        Dim UserHome As String = File.ReadLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Dim PdfFolder As String = Path.Combine(UserHome, "PDF")
        ' There are 120 polls 500 ms apart, so the wait for a PDF lasts about a minute.
        For Attempt As Integer = 1 To 120
            Dim Pdf As FileInfo = If(Directory.Exists(PdfFolder), New DirectoryInfo(PdfFolder).GetFiles("*.pdf").FirstOrDefault(Function(f) f.LastWriteTime >= Started), Nothing)
            If Pdf IsNot Nothing Then
                ' A file that has just appeared may still be growing, so it is given a second to
                ' finish before it is read.
                Threading.Thread.Sleep(1000)
                ' pdftotext with "-" as the output writes the text to standard output, and -layout
                ' keeps each row's columns on one line.
                Using Extract As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & Pdf.FullName & """ -") With {.RedirectStandardOutput = True, .UseShellExecute = False})
                    Return Extract.StandardOutput.ReadToEnd()
                End Using
            End If
            Threading.Thread.Sleep(500)
        Next
        Throw New TimeoutException("No PDF came from the printer in " & PdfFolder)
    End Function

    <Fact>
    Public Sub DuplicateAddressesAreLeftOnceButForCaseAndSpaces()
        Ui.Run(Sub()
                   Ui.NewList("a@x.com", " A@X.com ", "b@y.com", "a@x.com", "c@z.com")
                   Main.mnuRemoveDuplicates_Click(Main.mnuRemoveDuplicates, EventArgs.Empty)
                   ' Addresses are trimmed and lowered before comparing, because which spelling of
                   ' a duplicate survives is not checked.
                   Assert.Equal({"a@x.com", "b@y.com", "c@z.com"}, Ui.Addresses().Select(Function(a) a.Trim().ToLower()))
               End Sub)
    End Sub

    <Fact>
    Public Sub FilterRemovesAddressesStartingWithTheTextAndShowOnlyKeepsThoseHoldingIt()
        Ui.Run(Sub()
                   Ui.NewList("bob@x.com", "Bob@y.com", "rob.bob@z.com", "al@x.com", "sal@w.com")
                   Ui.Answer(Sub() Main.mnuFilter_Click(Main.mnuFilter, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           CType(Dialog, frmFilter).txtFilter.Text = "BOB"
                                           CType(Dialog, frmFilter).cmdApplyFilter.PerformClick()
                                       End Sub)
                   Assert.Equal({"rob.bob@z.com", "al@x.com", "sal@w.com"}, Ui.Addresses())
                   Assert.True(Main.Enabled)
                   Ui.Answer(Sub() Main.mnuShowOnly_Click(Main.mnuShowOnly, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           CType(Dialog, frmSearch).txtShowOnly.Text = "AL"
                                           CType(Dialog, frmSearch).cmdSearch.PerformClick()
                                       End Sub)
                   Assert.Equal({"al@x.com", "sal@w.com"}, Ui.Addresses())
                   Assert.True(m_blnListDirty)
                   Assert.True(Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddedContactIsANewRowAndAnEmptyAddressIsRefused()
        Ui.Run(Sub()
                   Dim StayedOpen As Boolean
                   Ui.NewList()
                   Main.txtFindAddress.Text = ""
                   Ui.Answer(Sub() Main.mnuAddAddress_Click(Main.mnuAddAddress, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           Dim AddContact As frmAddContact = CType(Dialog, frmAddContact)
                                           ' The first OK with no address must show the message
                                           ' and leave the dialog open, and StayedOpen captures
                                           ' that.
                                           AddContact.cmdOK.PerformClick()
                                           StayedOpen = AddContact.Visible
                                           AddContact.txtAddress.Text = "new@x.com"
                                           AddContact.txtFirstName.Text = "New"
                                           AddContact.txtLastName.Text = "Person"
                                           AddContact.cmdOK.PerformClick()
                                       End Sub)
                   Assert.True(StayedOpen)
                   Assert.Equal({"Please enter an email address."}, Ui.Messages)
                   ' FormatContact joins the address, first name and last name with tabs.
                   Assert.Equal("new@x.com" & vbTab & "New" & vbTab & "Person", FormatContact(0))
                   Assert.Equal(1, GetContactRowCount())
                   Assert.True(m_blnListDirty)
               End Sub)
    End Sub

    <Fact>
    Public Sub CopiedRowsPasteBackAsTheSameContacts()
        Ui.Run(Sub()
                   Ui.NewList()
                   For Each Contact As String() In {({"a@x.com", "Al", "A"}), ({"b@x.com", "Bea", "B"}), ({"c@x.com", "Cy", "C"}), ({"d@x.com", "Di", "D"})}
                       AddContact(Contact(0), Contact(1), Contact(2))
                   Next
                   Ui.SelectRows(1, 3)
                   Main.mnuCopy_Click(Main.mnuCopy, EventArgs.Empty)
                   Ui.NewList()
                   Main.ActiveControl = Main.grdContacts
                   Main.mnuPaste_Click(Main.mnuPaste, EventArgs.Empty)
                   ' Pasted row order is not checked, so both sides are sorted.
                   Assert.Equal({"b@x.com" & vbTab & "Bea" & vbTab & "B", "d@x.com" & vbTab & "Di" & vbTab & "D"},
                                Enumerable.Range(0, GetContactRowCount()).Select(Function(i) FormatContact(i)).OrderBy(Function(c) c))
                   ' A paste longer than 32,767 characters.
                   Clipboard.SetText(String.Join(vbCrLf, Enumerable.Range(1, 1200).Select(Function(i) "person" & i & "@example.com" & vbTab & "First" & i & vbTab & "Last" & i)))
                   Ui.NewList()
                   Main.ActiveControl = Main.grdContacts
                   Main.mnuPaste_Click(Main.mnuPaste, EventArgs.Empty)
                   ' The 1,200 lines of 29 characters plus three times the digit count, with CRLF
                   ' between them, come to 48,277 characters.
                   Assert.Equal(1200, GetContactRowCount())
                   Assert.Equal("person1200@example.com" & vbTab & "First1200" & vbTab & "Last1200", FormatContact(1199))
               End Sub)
    End Sub

    <Fact>
    Public Sub EditMenuCutsCopiesAndPastesInTheFocusedTextBox()
        Ui.Run(Sub()
                   Main.txtEmailSubject.Text = "Hello subject"
                   Main.ActiveControl = Main.txtEmailSubject
                   Main.txtEmailSubject.Select(0, 5)
                   Main.mnuCopy_Click(Main.mnuCopy, EventArgs.Empty)
                   ' With a text box focused, Copy copies the text box's own selection rather than
                   ' grid rows.
                   Assert.Equal("Hello", Clipboard.GetText())
                   Main.mnuCut_Click(Main.mnuCut, EventArgs.Empty)
                   Assert.Equal(" subject", Main.txtEmailSubject.Text)
                   Main.txtFindAddress.Text = ""
                   Main.ActiveControl = Main.txtFindAddress
                   Main.mnuPaste_Click(Main.mnuPaste, EventArgs.Empty)
                   Assert.Equal("Hello", Main.txtFindAddress.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub FindSelectsTheFirstContactStartingWithTheTextAndRefusesEmptyText()
        Ui.Run(Sub()
                   Ui.NewList("al@x.com", "bob@x.com", "Bobby@y.com", "rob@z.com")
                   ' The queue makes the open dialog first try empty text and then try BOB, within
                   ' one dialog session.
                   Dim FindText As New Queue(Of String)({"", "BOB"})
                   Ui.Answer(Sub() Main.mnuFind_Click(Main.mnuFind, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           Dim Find As frmFind = CType(Dialog, frmFind)
                                           Do While FindText.Count > 0
                                               Find.txtSearchCriteria.Text = FindText.Dequeue()
                                               Find.cmdFind.PerformClick()
                                           Loop
                                       End Sub)
                   Assert.Equal({"Please enter text to search for."}, Ui.Messages)
                   Assert.Equal({1}, Main.grdContacts.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index))
                   Assert.True(Main.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressesOfAWebPageBecomeRowsAndABadUrlIsRefused()
        Dim Port As Integer
        ' Binding to port 0 makes the system choose a free port, which is read back and released
        ' for HttpListener to use.
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Probe.Start()
        Port = CType(Probe.LocalEndpoint, Net.IPEndPoint).Port
        Probe.Stop()
        Using Server As New Net.HttpListener()
            Server.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            Server.Start()
            ' A single BeginGetContext serves exactly one request, which is enough because only
            ' the first URL is fetched.
            Server.BeginGetContext(Sub(Result)
                                       Dim Context As Net.HttpListenerContext = Server.EndGetContext(Result)
                                       Dim Page As Byte() = Text.Encoding.UTF8.GetBytes("<html><body>Write to <a href=""mailto:web@page.org"">web@page.org</a> or sales@shop.example.com.</body></html>")
                                       Context.Response.OutputStream.Write(Page, 0, Page.Length)
                                       Context.Response.Close()
                                   End Sub, Nothing)
            Ui.Run(Sub()
                       Ui.NewList()
                       ' The first URL is fetched and the second must be refused, both from the
                       ' same menu item.
                       For Each Url As String In {"http://127.0.0.1:" & Port & "/contacts.html", "not a url"}
                           Ui.Answer(Sub() Main.mnuExtractFromWebPage.PerformClick(),
                                     OnDialog:=Sub(Dialog)
                                                   CType(Dialog, frmExtractFromURL).txtURL.Text = Url
                                                   CType(Dialog, frmExtractFromURL).cmdExtract.PerformClick()
                                               End Sub)
                       Next
                       Assert.Equal({"Please enter a valid URL"}, Ui.Messages)
                       Assert.Equal({"web@page.org", "web@page.org", "sales@shop.example.com"}, Ui.Addresses())
                   End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub DeletedContactsAreGone()
        Ui.Run(Sub()
                   Ui.NewList("a@x.com", "b@x.com", "c@x.com", "d@x.com")
                   Ui.SelectRows(1, 3)
                   Main.mnuDeleteAddress_Click(Main.mnuDeleteAddress, EventArgs.Empty)
                   Assert.Equal({"a@x.com", "c@x.com"}, Ui.Addresses())
                   Main.mnuSelectAll_Click(Main.mnuSelectAll, EventArgs.Empty)
                   ' After Select All and Delete, the list must be empty, so the next add is its
                   ' only row.
                   Main.mnuDelete_Click(Main.mnuDelete, EventArgs.Empty)
                   AddContact("e@x.com")
                   Assert.Equal({"e@x.com"}, Ui.Addresses())
               End Sub)
    End Sub

    <Fact>
    Public Sub AddressesInTextBecomeRowsOnceEachWhenDuplicatesAreRemoved()
        Ui.Run(Sub()
                   Ui.NewList()
                   ' Duplicates is set to 1 only for this extraction.
                   SaveSetting("CysaNo", "Settings", "Duplicates", "1")
                   Try
                       ExtractAddressesFromText("Write to ann@x.com, or Bob.Smith@mail.example.org; not to a@b or ann@x.com again.")
                   Finally
                       ' Resetting in Finally restores 0 even if the extraction throws, so other
                       ' tests do not see the changed setting.
                       SaveSetting("CysaNo", "Settings", "Duplicates", "0")
                   End Try
                   Assert.Equal({"ann@x.com", "Bob.Smith@mail.example.org"}, Ui.Addresses())
               End Sub)
    End Sub

End Class
