<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub SecondStartShowsTheNagThenAnEmptyListAndTheRecentFiles()
        Ui.Run(Sub()
                   Dim TimesUsed As String = Nothing
                   ' A leftover contact. The zero-row check later shows that the restart opens
                   ' with an empty list.
                   AddContact("left@over.com")
                   ' The First recent file is set and Second is empty, so only the first menu item
                   ' should be shown.
                   SaveSetting("CysaNo", "Menus", "First", "/lists/recent.txt")
                   SaveSetting("CysaNo", "Menus", "Second", "")
                   ' Clears the main form, so Main builds a new frmMain. Its Show runs the load
                   ' again as a second start, after Ui's first window.
                   MyProject.Forms.frmMain = Nothing
                   Ui.Answer(Sub() Main.Show(), OnDialog:=Sub(Dialog)
                                                              ' The count is read before Continue closes the nag.
                                                              TimesUsed = CType(Dialog, frmNag).lblTimesUsed.Text
                                                              CType(Dialog, frmNag).cmdContinue.PerformClick()
                                                          End Sub)
                   Assert.StartsWith("You have used PC iMail for a total of 1 time.", TimesUsed)
                   Assert.Equal(0, GetContactRowCount())
                   Assert.Equal("PC iMail 2006 (unregistered)", Main.Text)
                   Assert.Equal("&1 /lists/recent.txt", Main.mnuLastFileUsed_0.Text)
                   Assert.False(Main.mnuLastFileUsed_1.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongRegistrationKeyIsRefusedAndStaysUnregistered()
        Ui.Run(Sub()
                   Ui.Answer(Sub() Main.mnuRegister_Click(Main.mnuRegister, EventArgs.Empty),
                             OnDialog:=Sub(Dialog)
                                           Dim Register As frmRegister = CType(Dialog, frmRegister)
                                           Register.txtRegName.Text = "Ann Lee"
                                           ' A wrong key. It must bring the error box, leave the
                                           ' program unregistered, save no key and keep the
                                           ' Register menu available.
                                           Register.txtRegKey.Text = "12-345"
                                           Register.cmdRegister.PerformClick()
                                           Register.cmdClose.PerformClick()
                                       End Sub)
                   Assert.Equal({"Incomplete or incorrect registration information."}, Ui.Messages)
                   Assert.False(Registered)
                   Assert.Equal("", GetSetting("CysaNo", "User", "Key", ""))
                   Assert.True(Main.mnuRegister.Available)
               End Sub)
    End Sub

End Class
