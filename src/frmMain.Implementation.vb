' Handles the main form's menu, toolbar and shortcut events, and routes them to helper routines
' for the contact grid (grdContacts), the HTML message editor (txtEmailBody) and the settings,
' send-options and import dialogs. Message state lives in shared form flags. m_blnMessageDirty is
' raised by any body edit and cleared when a new message is started. m_blnFileDialogCancelled lets
' a Save that the user abandons also stop a following Open. Contacts move through the clipboard as
' text, one contact per line, and pasting sets m_blnListDirty. Sending runs a chain of prompts
' first and reaches SendListMail only when the send-options dialog returns OK.
Imports System.IO
Imports Microsoft.ConsultingServices.HtmlEditor

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    Private m_intState As Integer
    ''' <summary>
    ''' Also passed as the sender when the save handler is called from code rather than from a
    ''' click.
    ''' </summary>
    Public WithEvents mnuSaveMessage As System.Windows.Forms.ToolStripMenuItem

#Region "Implementation"

#Region "Form/Inherited Method Handlers"

    ''' <summary>
    ''' Picks the select-all target from the type of the focused control; any focused DataGridView
    ''' selects grdContacts specifically.
    ''' </summary>
    Public Sub mnuSelectAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSelectAll.Click

        If TypeOf Me.ActiveControl Is DataGridView Then

            grdContacts.SelectAll()

        ElseIf TypeOf Me.ActiveControl Is TextBox Then

            CType(Me.ActiveControl, TextBox).SelectAll()

        ElseIf TypeOf Me.ActiveControl Is HtmlEditorControl Then

            txtEmailBody.TextSelectAll()

        End If

        ResetStatusBarText()

    End Sub

    Public Sub mnuSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles mnuSend.Click, tbbSendMail.Click

        ' A row count of one is treated as an empty contact list; whatever the answer, the checks
        ' below still run.
        If grdContacts.RowCount = 1 Then
            Msg = MsgBoxAPI("There are no contacts in the Contacts list." & vbNewLine & vbNewLine & "Would you " & _
                            "like to add a Contact now?", vbQuestion + vbYesNoCancel)
            If Msg = vbYes Then
                mnuAddAddress_Click(eventSender, eventArgs)
            End If
        End If

        If txtEmailSubject.Text = "" Then
            Msg = MsgBoxAPI("This message has no subject. Are you sure you want to send it?", vbQuestion + vbYesNoCancel)
            ' Both No and Cancel abort the send and put focus on the field to fix.
            If Not Msg = vbYes Then
                txtEmailSubject.Focus()
                Exit Sub
            End If
        End If

        If String.IsNullOrEmpty(txtEmailBody.InnerText) Then
            Msg = MsgBoxAPI("This message has no body.  Are you sure you want to send it?", vbQuestion + vbYesNoCancel)
            If Not Msg = vbYes Then
                txtEmailBody.Focus()
                Exit Sub
            End If
        End If

        ' An empty SMTP server setting opens Settings on its mail tab; sending continues after the
        ' dialog closes, whatever was entered.
        If GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_SERVER, "") = "" Then
            Msg = MsgBoxAPI("Email account settings appear to be incomplete.", vbInformation)
            frmSettings.SelectMailTab()
            frmSettings.ShowDialog()
        End If

        ' Commits any cell still being edited so the send sees the latest grid values.
        grdContacts.EndEdit()

        If frmSendOptions.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ShowHourGlass(True)
            ' The form is disabled while SendListMail runs and re-enabled only after it returns.
            Me.Enabled = False

            SendListMail()

            Me.Enabled = True
            SetTopMost(False)
            ShowHourGlass(False)
        End If

        ResetStatusBarText()

    End Sub

    Public Sub mnuSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSettings.Click

        frmSettings.ShowDialog()

    End Sub

    Private Sub txtEmailBody_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEmailBody.TextChanged

        m_blnMessageDirty = True

    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if wired elsewhere; it reuses the attachment menu
    ''' handler.
    ''' </summary>
    Private Sub picFileAttachments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        mnuInsertAttachment_Click(sender, e)

    End Sub

    Private Sub mnuNewMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewMessage.Click

        ' Yes saves first, Cancel leaves everything untouched, and No drops the changes.
        If m_blnMessageDirty Then
            Confirmation = MsgBoxAPI("Save message changes?", vbQuestion + vbYesNoCancel)
            If Confirmation = vbYes Then
                mnuSaveMessage_Click(mnuSaveMessage, New System.EventArgs())
            ElseIf Confirmation = vbCancel Then
                Exit Sub
            End If
        End If

        txtEmailBody.InnerText = ""

        If GetAlwaysAddSignatureSetting() = 1 Then InsertSignature()

        If Registered Then
            Me.Text = AppTitle
        Else
            Me.Text = AppTitle & " (unregistered)"
        End If

        ' Cleared after the body reset and the optional signature insert, so that the new message
        ' starts out unmodified.
        m_blnMessageDirty = False
        m_blnMessageLoaded = False

    End Sub

    Private Sub mnuOpenMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenMessage.Click

        ' Any runtime error in this handler, including one raised inside the save or OpenMessage,
        ' ends at the "File not found." message.
        On Error GoTo FileNotFound

        If m_blnMessageDirty Then
            Confirmation = MsgBoxAPI("Save message changes?", vbQuestion + vbYesNoCancel)
            If Confirmation = vbYes Then
                mnuSaveMessage_Click(mnuSaveMessage, New System.EventArgs())
                ' If the save was abandoned at its file dialog, the flag is consumed and the open
                ' is cancelled, so the unsaved text is kept.
                If m_blnFileDialogCancelled Then
                    m_blnFileDialogCancelled = False
                    Exit Sub
                End If
            ElseIf Confirmation = vbCancel Then
                Exit Sub
            End If
        End If

        OpenMessage()
        ResetStatusBarText()

        Exit Sub

FileNotFound:
        Msg = MsgBoxAPI("File not found.", vbCritical)

    End Sub

    Private Sub mnuSaveMessageAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveMessageAs.Click

        SaveMessageAs()
        ResetStatusBarText()

    End Sub

    ''' <summary>
    ''' Adds one contact per clipboard line. Each line is tab-separated: address, then optional first
    ''' and last name.
    ''' </summary>
    Public Sub PasteContacts()

        Dim ClipBoardText As String ' String that holds the clipboard text.
        Dim strContactDetail As String()
        Dim strCharBuffer As String = ""
        Dim strEmailAddress As String
        Dim strFirstName As String
        Dim i As Integer
        Dim intParsedLines As Integer
        Dim strLastName As String
        Dim strChar As String

        ' An empty clipboard leaves the list and the dirty flag untouched.
        ClipBoardText = GetClipBoardText()
        If ClipBoardText = "" Then Exit Sub

        ' From here on, a failing step such as AddContact is skipped and parsing carries on with
        ' the next statement.
        On Error Resume Next

        strEmailAddress = ""
        strFirstName = ""
        strLastName = ""

        ' Strips every "mailto:" prefix, so that copied mail links paste as plain addresses.
        If ClipBoardText.Contains("mailto:") Then ClipBoardText = ClipBoardText.Replace("mailto:", "")

        Do

            i += 1
            ' Mid is 1-based and returns "" once i passes the end, and that empty character marks
            ' the end of the text.
            strChar = Mid(ClipBoardText, i, 1)
            Select Case strChar
                ' Only a CR ends a line, and the character after it is skipped as its LF. Lines
                ' separated only by LF stay joined in one buffer.
                Case vbCr
                    i += 1
                Case ""
                ' An empty Case doesn't fall through; the end of the text is handled below like a
                ' line end.
                Case Else
                    strCharBuffer = strCharBuffer & strChar
                    Continue Do
            End Select

            intParsedLines += 1
            ' Trim removes spaces only, so the tabs inside the line survive for the split.
            strCharBuffer = Trim(strCharBuffer)

            ' A blank line stops parsing, and any lines after it are ignored.
            If strCharBuffer = "" Then Exit Do

            strContactDetail = strCharBuffer.Split(vbTab, 3, StringSplitOptions.None)

            strEmailAddress = strContactDetail(0)
            If strContactDetail.Length > 1 Then
                strFirstName = strContactDetail(1)
            Else
                strFirstName = ""
            End If

            If strContactDetail.Length > 2 Then
                strLastName = strContactDetail(2)
            Else
                strLastName = ""
            End If

            AddContact(strEmailAddress, strFirstName, strLastName)

            ' Every tenth line, the status bar is updated and pending window messages are
            ' processed so the form can repaint.
            If intParsedLines Mod 10 = 0 Then
                SetStatusBarText("Pasting contacts (" & intParsedLines & ")")
                System.Windows.Forms.Application.DoEvents()
                ShowHourGlass(True)
            End If

            strCharBuffer = ""

            If strChar = "" Then Exit Do

        Loop

        ' Duplicate removal runs only when that setting equals 1, after all lines are added.
        If GetLoadDuplicatesSetting() = 1 Then RemoveDuplicates()
        grdContacts.Refresh()
        m_blnListDirty = True

    End Sub

    Private Sub txtFindAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFindAddress.TextChanged

        SelectMatchingContact(txtFindAddress.Text)

    End Sub

    Private Sub mnuImportOutlookAddressBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuImportOutlookAddressBook.Click, mnuImportOutlookAddressBookShortcut.Click

        SetStatusBarText("Loading address books...")
        SetStatusBarText("Select an address book")
        ShowHourGlass(False)
        frmAddressBooks.ShowDialog()

    End Sub

    Private Sub mnuImportOutlookContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuImportOutlookContacts.Click, mnuImportOutlookContactsShortcut.Click

        ImportOutlookContacts()

    End Sub

    Private Sub mnuImportOutlookMessages_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuImportOutlookMessages.Click, mnuImportOutlookMessagesShortcut.Click, CreateFromOutlookMessagesToolStripMenuItem.Click, CreateFromOutlookMessagesToolStripMenuItem1.Click

        ImportContactsFromOutlookFolders()

    End Sub

    Private Sub CreateOutlookDistributionListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateOutlookDistributionListToolStripMenuItem.Click, CreateOutlookDistributionListToolStripMenuItem1.Click

    End Sub

    Private Sub AddOutlookDistributionListToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddOutlookDistributionListToolStripMenuItem.Click, AddOutlookDistributionListToolStripMenuItem1.Click

    End Sub

    Private Sub mnuMergeFirstName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuMergeFirstName.Click

        AddMergeField(MERGE_FIRST_NAME)

    End Sub

    Private Sub mnuMergeLastName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuMergeLastName.Click

        AddMergeField(MERGE_LAST_NAME)

    End Sub

    Private Sub mnuMergeFullName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuMergeFullName.Click

        AddMergeField(MERGE_FULL_NAME)

    End Sub

    Private Sub mnuMergeEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuMergeEmail.Click

        AddMergeField(MERGE_EMAIL)

    End Sub

    ''' <summary>
    ''' Hands the merge-field constant to the editor, which places the field in the body.
    ''' </summary>
    Private Sub AddMergeField(ByVal MergeField As String)

        txtEmailBody.AddMergeField(MergeField)

    End Sub

    ''' <summary>
    ''' SendKeys delivers the keystroke to whichever control has focus, so the cut applies there.
    ''' These shortcut handlers have no Handles clause.
    ''' </summary>
    Private Sub mnuCutShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Windows.Forms.SendKeys.Send("^{X}")

    End Sub

    Private Sub mnuCopyShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Windows.Forms.SendKeys.Send("^{C}")

    End Sub

    Private Sub mnuPasteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Windows.Forms.SendKeys.Send("^{V}")

    End Sub

    Private Sub mnuDeleteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Windows.Forms.SendKeys.Send("{DEL}")

    End Sub

    Private Sub mnuContactCutShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContactCutShortcut.Click

        CutSelectedContacts()

    End Sub

    Private Sub mnuContactCopyShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContactCopyShortcut.Click

        CopySelectedContacts()

    End Sub

    ''' <summary>
    ''' Pastes by sending Ctrl+V to the focused control instead of calling PasteContacts directly.
    ''' </summary>
    Private Sub mnuContactPasteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        System.Windows.Forms.SendKeys.Send("^{V}")

    End Sub

    Private Sub mnuContactDeleteShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuContactDeleteShortcut.Click

        DeleteSelectedContacts()

    End Sub

    Public Sub CopySelectedContacts()

        Dim ClipBoardBuffer As String = ""
        Dim ClipBoardText As String ' String that holds the clipboard text.
        Dim i As Integer
        Dim intSelectedRowCount As Integer

        ClipBoardText = ""
        ' Rows are read in SelectedRows order, which follows the order of selection and not the
        ' order shown in the grid.
        intSelectedRowCount = grdContacts.SelectedRows.Count

        If intSelectedRowCount > 0 Then
            For x As Integer = 0 To intSelectedRowCount - 1
                i += 1

                SetStatusBarText("Copying selected contact (" & i & ")")
                System.Windows.Forms.Application.DoEvents()

                ' Each row goes through FormatContact and is followed by a line break, including
                ' the last row.
                ClipBoardBuffer = ClipBoardBuffer & FormatContact(grdContacts.SelectedRows(x).Index) & vbNewLine

                ' Every 100 rows, the small buffer is moved into the main text. For 250 rows this
                ' happens at rows 100 and 200, and the last 50 are appended after the loop.
                If i Mod 100 = 0 Then
                    ClipBoardText = ClipBoardText & ClipBoardBuffer
                    ClipBoardBuffer = ""
                End If

            Next x
        End If

        ClipBoardText = ClipBoardText & ClipBoardBuffer
        ' With nothing selected, the clipboard is set to an empty string.
        Clipboard.SetDataObject(ClipBoardText)
        grdContacts.Refresh()

    End Sub

    Private Sub CutSelectedContacts()

        ' Requires more than one grid row and at least one selected cell. Copying comes first so
        ' the rows are on the clipboard before they are deleted.
        If grdContacts.RowCount > 1 And grdContacts.SelectedCells.Count > 0 Then
            CopySelectedContacts()
            DeleteSelectedContacts()
        End If

    End Sub

    ''' <summary>
    ''' Always selects the whole grid, whichever control has focus.
    ''' </summary>
    Private Sub mnuSelectAllShortcut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAllShortcut.Click

        grdContacts.SelectAll()

    End Sub

    Private Sub mnuProcessRemoveRequests_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmRemoves.ShowDialog()

    End Sub

    Private Sub mnuExtractFromWebPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuExtractFromWebPage.Click, mnuExtractFromWebPageShortcut.Click

        ExtractAddressesFromURL()

    End Sub

    Private Sub mnuExtractFromClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles mnuExtractFromClipboard.Click, mnuExtractFromClipboardShortcut.Click

        ExtractAddressesFromClipboard()

    End Sub

    Private Sub ProcessRemoveRequestsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProcessRemoveRequestsToolStripMenuItem.Click, ProcessRemoveRequestsToolStripMenuItem1.Click

        ProcessRemoveRequests()

    End Sub

#End Region

#End Region

End Class
