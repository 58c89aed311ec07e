Public Class MessageTests

    <Fact>
    Public Sub SavedMessageOpensAgainUnchangedAfterAskingToSaveTheEdit()
        Ui.Run(Sub()
                   Dim MessagePath As String = Ui.HomeFile("messages/hello.htm")
                   Main.txtEmailBody.InnerText = ""
                   Main.txtEmailBody.SelectedHtml = "<p>Hello &amp; welcome,</p><br>[FirstName]"
                   Dim Saved As String = Main.txtEmailBody.DocumentHtml
                   Ui.Answer(Sub() Main.mnuSaveMessage_Click(Main.mnuSaveMessage, EventArgs.Empty), OnDialog:=Sub(Dialog) Ui.ChooseFile(Dialog, MessagePath))
                   Assert.False(m_blnMessageDirty)
                   Main.txtEmailBody.InnerText = "an edit"
                   Assert.True(m_blnMessageDirty)
                   Ui.Answer(Sub() Main.mnuOpenMessage.PerformClick(), DialogResult.No, Sub(Dialog) Ui.ChooseFile(Dialog, MessagePath))
                   Assert.Equal({"Save message changes?"}, Ui.Messages)
                   Assert.Equal(Saved, Main.txtEmailBody.DocumentHtml)
                   Assert.Equal("Hello & welcome," & vbCrLf & vbCrLf & "[FirstName]", Main.txtEmailBody.InnerText)
               End Sub)
    End Sub

    <Fact>
    Public Sub MergeFieldsGoInAtTheCaretAndAreFilledForEachRecipient()
        Ui.Run(Sub()
                   Main.txtEmailBody.InnerText = ""
                   Main.txtEmailBody.SelectedHtml = "Dear "
                   Main.mnuMergeFullName.PerformClick()
                   Assert.Equal("Dear [FullName]", Main.txtEmailBody.InnerText)
                   Dim Message As String = "[FullName]: [FirstName]/[LastName] <[EmailAddress]>"
                   Assert.Equal("Ann Lee: Ann/Lee <ann@x.com>", GetMergedMailMessage(Message, "ann@x.com", "Ann", "Lee"))
                   Assert.Equal("Ann : Ann/ <ann@x.com>", GetMergedMailMessage(Message, "ann@x.com", "Ann", ""))
                   SaveSetting("CysaNo", "Settings", "DefaultMergeValue", "Friend")
                   Assert.Equal("Friend: / <bob@y.org>", GetMergedMailMessage(Message, "bob@y.org", "", ""))
               End Sub)
    End Sub

End Class
