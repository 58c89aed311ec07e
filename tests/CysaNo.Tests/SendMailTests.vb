''' <summary>
''' Tests sending mail through the main window and through MailManager directly, with each message
''' captured by an SmtpSink on loopback port 25. UseSettings writes the account, merge and format
''' values that the Send menu reads from the CysaNo settings. The tests check merging, recipients
''' and headers, how the send options dialog handles a bad message count, the format and priority
''' values, cancelling during a delay, and the error shown when no server is listening. Each body
''' runs on Ui's window thread, while the sink's queue is read after Ui.Run returns.
''' </summary>
Public Class SendMailTests

    ''' <summary>
    ''' Each call overwrites every mail setting, so a test starts from known values. Format and
    ''' Priority are saved as strings.
    ''' </summary>
    Private Shared Sub UseSettings(ByVal Format As Integer, ByVal Priority As Integer)
        For Each Setting As String() In {({"SMTPServer", "127.0.0.1"}), ({"SMTPUserName", ""}), ({"From", "me@here.com"}), ({"Sender", "Me Here"}),
                                         ({"ReplyTo", "reply@here.com"}), ({"Organization", "Acme"}), ({"BccAddress", "audit@here.com"}),
                                         ({"DefaultMergeValue", "Sir/Madam"}), ({"MailFormat", CStr(Format)}), ({"Priority", CStr(Priority)})}
            SaveSetting("CysaNo", "Settings", Setting(0), Setting(1))
        Next
    End Sub

    ''' <summary>
    ''' The recipients have empty names, so merge fields have no name to fill in.
    ''' </summary>
    Private Shared Function Recipients(ParamArray Addresses As String()) As RecipientList
        Dim List As New RecipientList
        For Each Address As String In Addresses
            List.Add(New Recipient With {.EmailAddress = Address, .FirstName = "", .LastName = ""})
        Next
        Return List
    End Function

    Private Shared Function NewMessage() As Message
        ' The body carries a [FullName] merge field and the attachment list is empty.
        Return New Message With {.Subject = "Hi", .Body = "<p>Dear [FullName]</p>", .Attachments = New AttachmentList}
    End Function

    <Fact>
    Public Sub EachValidContactGetsItsOwnMergedMessageWithTheSettingsAndAttachment()
        Using Sink As New SmtpSink()
            Ui.Run(Sub()
                       UseSettings(SETTING_MAIL_FORMAT_HTML, SETTING_MAIL_PRIORITY_HIGH)
                       Ui.NewList()
                       AddContact("ann@x.com", "Ann", "Lee")
                       ' An invalid address between two valid ones. Only two mails are expected,
                       ' so this contact must be skipped.
                       AddContact("not an address", "No", "One")
                       ' Bob has no names, so his [FullName] is expected to become the
                       ' DefaultMergeValue "Sir/Madam".
                       AddContact("bob@y.org")
                       Main.txtEmailSubject.Text = "Hello"
                       Main.txtEmailBody.InnerText = ""
                       ' InnerText is cleared first so that SelectedHtml is the whole body.
                       Main.txtEmailBody.SelectedHtml = "<p>Dear [FullName],</p>"
                       ' Cleared in Finally, so later sends from the window carry no attachment.
                       MyProject.Forms.frmAttachments.lstAttachments.Items.Add(Ui.HomeFile("report.txt", "the report"))
                       Try
                           Ui.Answer(Sub() Main.mnuSend_Click(Main.mnuSend, EventArgs.Empty),
                                     OnDialog:=Sub(Dialog)
                                                   ' Only the send options dialog is answered, with OK
                                                   ' and its default choices.
                                                   If TypeOf Dialog Is frmSendOptions Then CType(Dialog, frmSendOptions).cmdOK.PerformClick()
                                               End Sub)
                       Finally
                           MyProject.Forms.frmAttachments.lstAttachments.Items.Clear()
                       End Try
                   End Sub)
            Dim Sent As SmtpSink.Received() = Sink.Messages.ToArray()
            Assert.Equal(2, Sent.Length)
            ' Each mail goes to its own contact plus the Bcc audit address, and never to the other
            ' contact.
            Assert.Equal({"ann@x.com", "audit@here.com"}, Sent(0).Recipients.OrderBy(Function(r) r))
            Assert.Equal({"audit@here.com", "bob@y.org"}, Sent(1).Recipients.OrderBy(Function(r) r))
            Assert.Contains("Dear Ann Lee,", Sent(0).Text)
            Assert.Contains("Dear Sir/Madam,", Sent(1).Text)
            For Each Mail As SmtpSink.Received In Sent
                ' The display name may or may not be quoted.
                Assert.Matches("From: ""?Me Here""? <me@here.com>", Mail.Text)
                Assert.Contains("Reply-To: reply@here.com", Mail.Text)
                Assert.Contains("Organization: Acme", Mail.Text)
                Assert.Contains("Subject: Hello", Mail.Text)
                Assert.Contains("X-Priority: 1", Mail.Text)
                Assert.Contains("text/html", Mail.Text)
                Assert.Contains("report.txt", Mail.Text)
                ' The editor's contentEditable attribute must not end up in the sent mail.
                Assert.DoesNotContain("contentEditable", Mail.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SendOptionsStaysOpenOnAnInvalidCountAfterAValidUse()
        Using Sink As New SmtpSink()
            Dim StillOpen As Boolean
            Ui.Run(Sub()
                       UseSettings(SETTING_MAIL_FORMAT_HTML, SETTING_MAIL_PRIORITY_NORMAL)
                       ' An empty Bcc keeps each mail's recipients to the list alone.
                       SaveSetting("CysaNo", "Settings", "BccAddress", "")
                       Ui.NewList("ann@x.com")
                       Main.txtEmailSubject.Text = "Hello"
                       Main.txtEmailBody.InnerText = "Hi"
                       Try
                           Ui.Answer(Sub() Main.mnuSend_Click(Main.mnuSend, EventArgs.Empty),
                                     OnDialog:=Sub(Dialog)
                                                   If TypeOf Dialog Is frmSendOptions Then CType(Dialog, frmSendOptions).cmdOK.PerformClick()
                                               End Sub)
                           ' One message here shows that the dialog worked with its default
                           ' options before the bad counts are tried.
                           Assert.Single(Sink.Messages)
                           Ui.Answer(Sub() Main.mnuSend_Click(Main.mnuSend, EventArgs.Empty),
                                     OnDialog:=Sub(Dialog)
                                                   Dim Options As frmSendOptions = TryCast(Dialog, frmSendOptions)
                                                   If Options Is Nothing Then Exit Sub
                                                   Options.optSendWithDelay.Checked = True
                                                   ' The error text asks for whole numbers. "two" and
                                                   ' "1,000" are both expected to be refused, one
                                                   ' message box each.
                                                   For Each Count As String In {"two", "1,000"}
                                                       Options.txtNumMessages.Text = Count
                                                       Options.cmdOK.PerformClick()
                                                   Next
                                                   ' A while later, as a user would, the dialog is looked at and cancelled.
                                                   Dim Later As New Timer With {.Interval = 500}
                                                   AddHandler Later.Tick, Sub()
                                                                              Later.Dispose()
                                                                              ' Visible is read before Cancel, so it shows that
                                                                              ' the dialog survived both refused OK clicks.
                                                                              StillOpen = Options.Visible
                                                                              Options.cmdCancel.PerformClick()
                                                                          End Sub
                                                   Later.Start()
                                               End Sub)
                           Assert.Equal({"Please enter only whole numbers for the message count", "Please enter only whole numbers for the message count"}, Ui.Messages)
                       Finally
                           ' Clears the form instance left with the delay option checked, so later
                           ' tests get a new frmSendOptions.
                           MyProject.Forms.frmSendOptions = Nothing
                       End Try
                   End Sub)
            Assert.True(StillOpen)
            ' Still only the first message was sent, so the refused counts and Cancel sent
            ' nothing.
            Assert.Single(Sink.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub FormatAndPrioritySettingsChooseTheMailsTypeAndPriority()
        Using Sink As New SmtpSink()
            Ui.Run(Sub()
                       UseSettings(SETTING_MAIL_FORMAT_TEXT, SETTING_MAIL_PRIORITY_LOW)
                       SaveSetting("CysaNo", "Settings", "BccAddress", "")
                       Dim Account As New Account With {.SMTPServer = "127.0.0.1", .UserName = "", .From = "me@here.com", .Sender = "", .ReplyTo = "", .Organization = ""}
                       ' Calls SendMessages on a new MailManager directly, without the window. The
                       ' empty ReplyTo and Organization are expected to leave those headers out.
                       Call New MailManager(NewMessage(), Recipients("a@x.com"), Account, SETTING_MAIL_PRIORITY_LOW, SETTING_MAIL_FORMAT_TEXT, False, 0, 0).SendMessages()
                       Call New MailManager(NewMessage(), Recipients("b@x.com"), Account, SETTING_MAIL_PRIORITY_NORMAL, SETTING_MAIL_FORMAT_HTML, False, 0, 0).SendMessages()
                   End Sub)
            Dim Sent As SmtpSink.Received() = Sink.Messages.ToArray()
            Assert.Equal({"a@x.com"}, Sent(0).Recipients)
            Assert.Contains("text/plain", Sent(0).Text)
            Assert.Contains("X-Priority: 5", Sent(0).Text)
            Assert.DoesNotContain("Reply-To", Sent(0).Text)
            Assert.DoesNotContain("Organization", Sent(0).Text)
            Assert.Contains("text/html", Sent(1).Text)
            ' Normal priority is expected to add neither X-Priority 1 nor 5.
            Assert.DoesNotContain("X-Priority: 1", Sent(1).Text)
            Assert.DoesNotContain("X-Priority: 5", Sent(1).Text)
        End Using
    End Sub

    <Fact>
    Public Sub CancelStopsTheSendDuringTheDelay()
        Using Sink As New SmtpSink()
            Dim Elapsed As TimeSpan
            Ui.Run(Sub()
                       SaveSetting("CysaNo", "Settings", "BccAddress", "")
                       Dim Account As New Account With {.SMTPServer = "127.0.0.1", .UserName = "", .From = "me@here.com"}
                       ' Three recipients with the arguments True, 1, 30. Only the first message
                       ' and an Elapsed under 10 seconds are expected, so the cancel must cut the
                       ' delay short.
                       Dim Manager As New MailManager(NewMessage(), Recipients("a@x.com", "b@x.com", "c@x.com"), Account, SETTING_MAIL_PRIORITY_NORMAL, SETTING_MAIL_FORMAT_HTML, True, 1, 30)
                       Dim Counted As New List(Of Long)
                       AddHandler Manager.MessageSent, Sub(Address, Number, Total) Counted.Add(Number)
                       Dim CancelClick As New Timer With {.Interval = 1000}
                       ' The timer ticks on this same thread, so CancelSend can only become True
                       ' if SendMessages lets window messages run during its delay.
                       AddHandler CancelClick.Tick, Sub() CancelSend = True
                       CancelSend = False
                       CancelClick.Start()
                       Dim Started As Date = Date.Now
                       Try
                           Manager.SendMessages()
                       Finally
                           CancelClick.Dispose()
                           ' CancelSend is reset even on failure, so later sends are not
                           ' cancelled.
                           CancelSend = False
                       End Try
                       Elapsed = Date.Now - Started
                       Assert.Equal({1L}, Counted)
                   End Sub)
            Assert.Single(Sink.Messages)
            Assert.True(Elapsed < TimeSpan.FromSeconds(10))
        End Using
    End Sub

    <Fact>
    Public Sub AnSmtpFailureGetsTheSendErrorMessage()
        Ui.Run(Sub()
                   UseSettings(SETTING_MAIL_FORMAT_HTML, SETTING_MAIL_PRIORITY_NORMAL)
                   Ui.NewList("ann@x.com")
                   Ui.Answer(Sub() SendListMail())
                   Assert.StartsWith("An error occurred while trying to send mail", Ui.Messages.Single())
               End Sub)
    End Sub

End Class
