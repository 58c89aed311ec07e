''' <summary>
''' Tests cover the message editor, attachments, settings and mail merge. They check that saving,
''' opening and starting a new message respect the dirty flag and the save prompt, and that each
''' setting survives a save and a reopen of the dialog. They also check how merge fields are
''' replaced for each recipient. As in the contact tests, dialogs are answered through Ui.Answer and
''' message-box texts are read from Ui.Messages.
''' </summary>
Public Class MessageTests

    <Fact>
    Public Sub SavedMessageOpensAgainUnchangedAfterAskingToSaveTheEdit()
        Ui.Run(Sub()
                   Dim MessagePath As String = Ui.HomeFile("messages/hello.htm")
                   Main.txtEmailBody.InnerText = ""
                   Main.txtEmailBody.SelectedHtml = "<p>Hello &amp; welcome,</p><br>[FirstName]"
                   ' The HTML is captured before saving, so the later open can be compared with it
                   ' exactly.
                   Dim Saved As String = Main.txtEmailBody.DocumentHtml
                   Ui.Answer(Sub() Main.mnuSaveMessage_Click(Main.mnuSaveMessage, EventArgs.Empty), OnDialog:=Sub(Dialog) Ui.ChooseFile(Dialog, MessagePath))
                   Assert.False(m_blnMessageDirty)
                   Main.txtEmailBody.InnerText = "an edit"
                   Assert.True(m_blnMessageDirty)
                   ' No answers the save prompt, so the edit is discarded and the chosen file is
                   ' loaded over it.
                   Ui.Answer(Sub() Main.mnuOpenMessage.PerformClick(), DialogResult.No, Sub(Dialog) Ui.ChooseFile(Dialog, MessagePath))
                   Assert.Equal({"Save message changes?"}, Ui.Messages)
                   Assert.Equal(Saved, Main.txtEmailBody.DocumentHtml)
                   ' &amp; becomes &, and the paragraph end plus <br> give two line breaks before
                   ' the merge field.
                   Assert.Equal("Hello & welcome," & vbCrLf & vbCrLf & "[FirstName]", Main.txtEmailBody.InnerText)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewMessageAnsweredYesAsksForANameForAMessageNeverSaved()
        Ui.Run(Sub()
                   Dim MessagePath As String = Ui.HomeFile("messages/unsaved.htm")
                   ' Clearing the flag lets the first New skip the prompt, so only the second New
                   ' asks.
                   m_blnMessageDirty = False
                   Main.mnuNewMessage.PerformClick()
                   Main.txtEmailBody.SelectedHtml = "<p>Never saved</p>"
                   Dim Titles As New List(Of String)
                   Ui.Answer(Sub() Main.mnuNewMessage.PerformClick(), DialogResult.Yes,
                             Sub(Dialog)
                                 Titles.Add(Dialog.Text)
                                 Ui.ChooseFile(Dialog, MessagePath)
                             End Sub)
                   Assert.Equal({"Save message changes?"}, Ui.Messages)
                   ' The message has no file name yet, so Yes opens the save-as dialog instead of
                   ' saving in place.
                   Assert.Equal({"Save Message As"}, Titles)
                   Assert.Contains("Never saved", File.ReadAllText(MessagePath))
                   Assert.Equal("", Main.txtEmailBody.InnerText)
               End Sub)
    End Sub

    <Fact>
    Public Sub AttachedFilesAreAddedOnceEachAndRemovedAll()
        Ui.Run(Sub()
                   Dim Report As String = Ui.HomeFile("attach/report.txt", "report")
                   Dim Notes As String = Ui.HomeFile("attach/notes.txt", "notes")
                   ' Each file dialog opened by Add takes the next path, and Report is queued
                   ' twice to provoke the duplicate refusal.
                   Dim Chosen As New Queue(Of String)({Report, Report, Notes})
                   Dim Attached As String() = Nothing
                   Ui.Answer(Sub() Main.mnuInsertAttachment.PerformClick(),
                             OnDialog:=Sub(Dialog)
                                           Dim Attachments As frmAttachments = TryCast(Dialog, frmAttachments)
                                           ' Any dialog that is not the attachments form is a file
                                           ' dialog opened by Add.
                                           If Attachments Is Nothing Then
                                               Ui.ChooseFile(Dialog, Chosen.Dequeue())
                                               Exit Sub
                                           End If
                                           ' Remove All first clears whatever earlier state the
                                           ' attachments dialog might hold.
                                           Attachments.cmdRemoveAll.PerformClick()
                                           ' ToArray takes a copy because each Add click dequeues
                                           ' from Chosen inside the nested file dialog, which
                                           ' would break enumeration of the live queue.
                                           For Each File As String In Chosen.ToArray()
                                               Attachments.cmdAddFile.PerformClick()
                                           Next
                                           Attached = Attachments.lstAttachments.Items.Cast(Of String).ToArray()
                                           Attachments.cmdOK.PerformClick()
                                       End Sub)
                   Assert.Equal({Report, Notes}, Attached)
                   Assert.Equal({"This file has already been attached."}, Ui.Messages)
                   ' The attachment picture shows while any file is attached, and it is hidden
                   ' again once all are removed.
                   Assert.True(Main.picFileAttachments.Visible)
                   Assert.True(Main.Enabled)
                   Ui.Answer(Sub() Main.mnuInsertAttachment.PerformClick(),
                             OnDialog:=Sub(Dialog)
                                           CType(Dialog, frmAttachments).cmdRemoveAll.PerformClick()
                                           CType(Dialog, frmAttachments).cmdOK.PerformClick()
                                       End Sub)
                   Assert.False(Main.picFileAttachments.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub EverySettingIsSavedAndShownAgain()
        Dim Fields As String() = {"Best,<br>Ann", "smtp.example.org", "ann", "secret", "Ann Lee", "Acme", "ann@acme.org", "reply@acme.org", "audit@acme.org", "Friend"}
        Dim Shown As New List(Of String)
        Ui.Run(Sub()
                   Ui.Answer(Sub() Main.mnuSettings_Click(Main.mnuSettings, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           Dim Settings As frmSettings = CType(Dialog, frmSettings)
                                           Settings.chkLoadDuplicates.Checked = False
                                           Settings.chkAddSignature.Checked = True
                                           Settings.cboSendPriority.SelectedIndex = 2
                                           Settings.cboMessageFormats.SelectedIndex = 1
                                           Dim Boxes As TextBox() = SettingBoxes(Settings)
                                           For i As Integer = 0 To Boxes.Length - 1
                                               Boxes(i).Text = Fields(i)
                                           Next
                                           Settings.cmdOK.PerformClick()
                                       End Sub)
                   ' Setting the default instance to Nothing makes the second open build a new
                   ' form, so its values must come from the saved settings.
                   MyProject.Forms.frmSettings = Nothing
                   Ui.Answer(Sub() Main.mnuSettings_Click(Main.mnuSettings, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           Dim Settings As frmSettings = CType(Dialog, frmSettings)
                                           Shown.AddRange({CStr(Settings.chkLoadDuplicates.Checked), CStr(Settings.chkAddSignature.Checked),
                                                           CStr(Settings.cboSendPriority.SelectedIndex), CStr(Settings.cboMessageFormats.SelectedIndex)})
                                           Shown.AddRange(SettingBoxes(Settings).Select(Function(Box) Box.Text))
                                           Settings.cmdCancel.PerformClick()
                                       End Sub)
                   ' The stored values differ from the control values: priority index 2 is stored
                   ' as -1 and format index 1 as 0, yet both show again as 2 and 1.
                   Assert.Equal({"0", "1", "-1", "0"}, {"Duplicates", "AlwaysAddSignature", "Priority", "MailFormat"}.Select(Function(Name) GetSetting("CysaNo", "Settings", Name, "")))
                   ' The typed password must not appear as-is in the stored SMTPPassword value.
                   Assert.DoesNotContain("secret", GetSetting("CysaNo", "Settings", "SMTPPassword", ""))
                   SaveSetting("CysaNo", "Settings", "AlwaysAddSignature", "0")
               End Sub)
        Assert.Equal({"False", "True", "2", "1"}.Concat(Fields), Shown)
    End Sub

    ''' <summary>
    ''' The order matches Fields, so box i is filled with and compared against Fields(i).
    ''' </summary>
    Private Shared Function SettingBoxes(ByVal Settings As frmSettings) As TextBox()
        Return {Settings.txtSignature, Settings.txtSMTPServer, Settings.txtUserName, Settings.txtPassword, Settings.txtSender,
                Settings.txtOrganization, Settings.txtFrom, Settings.txtReplyTo, Settings.txtBcc, Settings.txtDefaultMergeValue}
    End Function

    <Fact>
    Public Sub MergeFieldsGoInAtTheCaretAndAreFilledForEachRecipient()
        Ui.Run(Sub()
                   Main.txtEmailBody.InnerText = ""
                   Main.txtEmailBody.SelectedHtml = "Dear "
                   Main.mnuMergeFullName.PerformClick()
                   ' The field is inserted at the caret, right after the text written before it.
                   Assert.Equal("Dear [FullName]", Main.txtEmailBody.InnerText)
                   Dim Message As String = "[FullName]: [FirstName]/[LastName] <[EmailAddress]>"
                   Assert.Equal("Ann Lee: Ann/Lee <ann@x.com>", GetMergedMailMessage(Message, "ann@x.com", "Ann", "Lee"))
                   ' An empty last name leaves FullName as the first name with a trailing space.
                   Assert.Equal("Ann : Ann/ <ann@x.com>", GetMergedMailMessage(Message, "ann@x.com", "Ann", ""))
                   SaveSetting("CysaNo", "Settings", "DefaultMergeValue", "Friend")
                   ' With no first or last name, FullName takes the default merge value while
                   ' FirstName and LastName stay empty.
                   Assert.Equal("Friend: / <bob@y.org>", GetMergedMailMessage(Message, "bob@y.org", "", ""))
               End Sub)
    End Sub

End Class
