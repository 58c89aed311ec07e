' Runs the contact-list and mail-merge side of the main window. Contacts live in a DataTable bound
' to a grid, and the module fills that table from text files, pasted or downloaded text and
' Outlook folders. It prunes the list by duplicates, prefix matches or remove lists, saves and
' prints it, and sends one merged message per contact through a MailManager. Most changes go
' through AddContact and DeleteContact, which act on the table and its default view so the bound
' grid follows. Long operations share m_blnAlreadyStarted as a re-entry guard, released on each
' exit path, and call DoEvents so cancel flags set by other forms are seen.
Imports System.Text.RegularExpressions
Imports System.Net
Imports Microsoft.ConsultingServices.HtmlEditor
Imports Microsoft.VisualBasic.Compatibility.VB6

Module ProgramCode
    ''' <summary>
    ''' Declared WithEvents so MessageSentHandler receives its MessageSent events; it holds a
    ''' manager only while SendListMail is sending.
    ''' </summary>
    Private WithEvents m_MailManager As MailManager
    ''' <summary>
    ''' Path of the current contact list: OpenList and SaveListAs set it, and SaveList writes to it
    ''' when called without a path.
    ''' </summary>
    Private EmailListPath As String
    ''' <summary>
    ''' Path of the current message: OpenMessage and SaveMessageAs set it, and SaveMessage writes to
    ''' it when called without a path.
    ''' </summary>
    Private EmailMessagePath As String
    ''' <summary>
    ''' Filled by PrintList just before the print dialog, so the list text is ready when printing
    ''' starts.
    ''' </summary>
    Public ContactListText As String
    ''' <summary>
    ''' ConfigureDataSource replaces this with a new table on each call, so a reference kept to an
    ''' earlier table no longer matches the grid.
    ''' </summary>
    Public ContactsDataTable As DataTable
    ''' <summary>
    ''' AllowUserToAddRows stays on, so the grid's last row is the empty new row; this is why row
    ''' counts here subtract one.
    ''' </summary>
    Public grdContacts As DataGridView
    Private NumEmailAddresses As Long = 0
    ' The grid row of each recipient of the send, in sending order.
    Private RecipientRowIndexes As New List(Of Integer)

    ''' <summary>
    ''' Builds a fresh four-column table and binds the grid to it, so the grid generates one column
    ''' per table column. The hidden auto-increment ID comes first, then email, first name and last
    ''' name. Because the ID sits at index 0, AddContact fills cells 1 to 3 and RemoveDuplicates
    ''' reads cell 1 for the address.
    ''' </summary>
    Sub ConfigureDataSource()
        Dim Source As New BindingSource

        ContactsDataTable = New DataTable
        Dim columnEmailAddress, columnFirstName, columnLastName, columnID As DataColumn

        columnID = New DataColumn(COLUMN_ID)
        columnID.AutoIncrement = True
        columnEmailAddress = New DataColumn(COLUMN_EMAIL_ADDRESS)
        columnFirstName = New DataColumn(COLUMN_FIRST_NAME)
        columnLastName = New DataColumn(COLUMN_LAST_NAME)

        ContactsDataTable.Columns.Add(columnID)
        ContactsDataTable.Columns.Add(columnEmailAddress)
        ContactsDataTable.Columns.Add(columnFirstName)
        ContactsDataTable.Columns.Add(columnLastName)

        ' Existing grid columns are cleared before binding, so only the columns generated from the
        ' new table remain for ConfigureDataGrid to look up by name.
        grdContacts.Columns.Clear()
        grdContacts.DataSource = ContactsDataTable
        grdContacts.AllowUserToAddRows = True
        grdContacts.AllowUserToDeleteRows = True
        grdContacts.Update()
    End Sub
    ''' <summary>
    ''' Must run after the grid is bound, because it looks columns up by the table's column names;
    ''' OpenList calls it again after each rebinding. Equal fill weights share the width evenly
    ''' among the three visible columns.
    ''' </summary>
    Sub ConfigureDataGrid()
        grdContacts.Columns(COLUMN_ID).Visible = False
        grdContacts.Columns(COLUMN_EMAIL_ADDRESS).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grdContacts.Columns(COLUMN_EMAIL_ADDRESS).FillWeight = 10
        grdContacts.Columns(COLUMN_FIRST_NAME).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grdContacts.Columns(COLUMN_FIRST_NAME).FillWeight = 10
        grdContacts.Columns(COLUMN_LAST_NAME).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        grdContacts.Columns(COLUMN_LAST_NAME).FillWeight = 10
    End Sub

    ''' <summary>
    ''' Sets the cursor for the current moment only, which is why long loops call it again after
    ''' each DoEvents.
    ''' </summary>
    Sub ShowHourGlass(Optional ByVal Show As Boolean = True)
        If Show Then
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Else
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Turns the toolbar and the main menu off and on together, so no second command can start
    ''' while a long operation runs; callers turn both back on when they finish.
    ''' </summary>
    Sub SetToolBarEnabled(ByVal Show As Boolean)
        frmMain.tlbMain.Enabled = Show
        frmMain.mnuMain.Enabled = Show
    End Sub

    ''' <summary>
    ''' The pattern accepts letters, digits, "_", "-" and "." on both sides of the "@", with a final
    ''' 2 to 5 letter label. With no matches nothing is added.
    ''' </summary>
    Sub ExtractAddressesFromText(ByRef AddressText As String)
        ShowHourGlass()
        SetToolBarEnabled(False)
        Dim m As MatchCollection = Regex.Matches(AddressText, "([a-zA-Z0-9_\-\.]+)@([a-zA-Z0-9_\-\.]+)\.([a-zA-Z]{2,5})")
        Dim i As Integer
        For i = 0 To m.Count - 1
            AddContact(m(i).Value)
        Next i
        ' A non-zero stored setting runs one duplicate pass over the whole list after the batch,
        ' rather than a check on each added address.
        If GetLoadDuplicatesSetting() Then
            RemoveDuplicates()
        End If
        ShowHourGlass(False)
        SetToolBarEnabled(True)
    End Sub
    ''' <summary>
    ''' Downloads the page at the URL typed in the dialog and hands the whole body to
    ''' ExtractAddressesFromText. Any failure, from a malformed URL to a network error, ends in the
    ''' same "valid URL" message.
    ''' </summary>
    Sub ExtractAddressesFromURL()
        Dim strURL As String
        Dim strBody As String
        Dim txtReader As IO.StreamReader = Nothing
        If frmExtractFromURL.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                strURL = frmExtractFromURL.txtURL.Text
                ' An empty URL leaves without a message; the Finally still runs but has no reader
                ' to close.
                If String.IsNullOrEmpty(strURL) Then
                    Exit Sub
                End If
                Dim myWebClient As New WebClient()
                txtReader = New IO.StreamReader(myWebClient.OpenRead(strURL))
                strBody = txtReader.ReadToEnd
                txtReader.Close()
                ExtractAddressesFromText(strBody)
            Catch ex As Exception
                ShowHourGlass(False)
                Msg = MsgBoxAPI("Please enter a valid URL", MsgBoxStyle.Critical)
            Finally
                ' The reader is closed here as well, so a failure in ReadToEnd or in extraction
                ' still releases the stream; closing it a second time after a successful read has
                ' no effect.
                If txtReader IsNot Nothing Then txtReader.Close()
            End Try
        End If
        ResetStatusBarText()
    End Sub
    Sub ExtractAddressesFromFile(ByRef FileName As String)
    End Sub
    Sub ExtractAddressesFromMessages()

    End Sub
    ''' <summary>
    ''' Clipboard text goes through the same regex extraction; GetClipBoardText returns "" when
    ''' there is no text, and "" yields no matches.
    ''' </summary>
    Sub ExtractAddressesFromClipboard()
        Dim strText As String
        strText = GetClipBoardText()
        ExtractAddressesFromText(strText)
        ResetStatusBarText()
    End Sub

    ''' <summary>
    ''' Starts Outlook through late-bound automation, takes its MAPI namespace and logs on. Failures
    ''' propagate to the caller, and each caller wraps this call in Try and reports a "load Outlook"
    ''' error.
    ''' </summary>
    Sub OpenOutlookSession()
        ShowHourGlass()
        SetStatusBarText("Opening Outlook...")
        m_OutlookApp = CreateObject("Outlook.Application")
        m_OutlookNameSpace = m_OutlookApp.GetNamespace("MAPI")
        m_OutlookNameSpace.Logon()
        SetStatusBarText("")
        ShowHourGlass(False)
    End Sub
    ''' <summary>
    ''' Logs off and drops both references. Any error is swallowed, so this cleanup inside Finally
    ''' blocks cannot raise a second exception.
    ''' </summary>
    Sub CloseOutlookSession()
        Try
            m_OutlookNameSpace.Logoff()
            m_OutlookApp = Nothing
            m_OutlookNameSpace = Nothing
        Catch ex As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Walks the default Contacts folder with Items.GetNext until it returns Nothing, adding each
    ''' ContactItem's first email address and names. Other item types are skipped but still advance
    ''' the walk. CancelImport, which can be set elsewhere while DoEvents runs, stops the loop at
    ''' the top of the next pass.
    ''' </summary>
    Sub ImportOutlookContacts()
        Dim olFolder As Outlook.MAPIFolder
        Dim intContactCount As Integer
        Dim o As Object
        Dim itm As Outlook.ContactItem
        Dim olItems As Outlook.Items
        Dim blnSetFocusBack As Boolean

        Try
            OpenOutlookSession()
        Catch ex As Exception
            Msg = MsgBoxAPI("An error occurred while trying to load Outlook." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        olFolder = m_OutlookNameSpace.GetDefaultFolder(Outlook.OlDefaultFolders.olFolderContacts)
        olItems = olFolder.Items
        blnSetFocusBack = False
        intContactCount = 0
        ShowHourGlass()
        CancelImport = False
        SetToolBarEnabled(False)
        Try
            Do
                If CancelImport = True Then
                    Exit Do
                End If
                o = olItems.GetNext()
                If TypeOf o Is Outlook.ContactItem Then
                    itm = CType(o, Outlook.ContactItem)
                    intContactCount = intContactCount + 1
                    AddContact(itm.Email1Address, itm.FirstName, itm.LastName)
                    ' The main window is brought back to the front once, on the first contact
                    ' found.
                    If Not blnSetFocusBack Then
                        SetTopMost(False)
                        blnSetFocusBack = True
                    End If
                    ' On every tenth contact, at counts 10, 20, 30 and so on, the status bar is
                    ' refreshed and pending UI messages are processed, so a cancel request can
                    ' arrive.
                    If intContactCount Mod 10 = 0 Then
                        ResetStatusBarText()
                        System.Windows.Forms.Application.DoEvents()
                        ShowHourGlass()
                    End If
                End If
            Loop While Not o Is Nothing
        Catch ex As System.Exception
            ShowHourGlass(False)
            SetTopMost(False)
            ResetStatusBarText()
            Msg = MsgBoxAPI("An error occurred, or access was denied." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        Finally
            ' The session is closed whether the walk ended normally, by cancel or by error.
            CloseOutlookSession()
            olItems = Nothing
            itm = Nothing
        End Try
        ' The duplicate pass runs after the session is closed and covers everything imported so
        ' far, including after an error.
        If GetLoadDuplicatesSetting() Then
            RemoveDuplicates()
        End If
        ShowHourGlass(False)
        SetToolBarEnabled(True)
        SetTopMost(False)
    End Sub
    ''' <summary>
    ''' Opens a session only to count the address lists and reports when there are none; no contacts
    ''' are added here.
    ''' </summary>
    Sub ImportOutlookAddressBooks()
        Dim colLists As Outlook.AddressLists

        Try
            OpenOutlookSession()
        Catch ex As Exception
            Msg = MsgBoxAPI("An error occurred while trying to load Outlook." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        colLists = m_OutlookNameSpace.AddressLists
        If colLists.Count = 0 Then
            Msg = MsgBoxAPI("No address books were found.", MsgBoxStyle.Information)
        End If

        CloseOutlookSession()
    End Sub
    ''' <summary>
    ''' Lets the user pick a folder, then imports message senders from it and, recursively, from its
    ''' subfolders. Errors that escape ImportContactsFromFolder's own handler are reported here.
    ''' </summary>
    Sub ImportContactsFromOutlookFolders()
        Dim olFolder As Outlook.MAPIFolder

        Try
            OpenOutlookSession()
        Catch ex As Exception
            Msg = MsgBoxAPI("An error occurred while trying to load Outlook." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        olFolder = m_OutlookNameSpace.PickFolder()
        If Not olFolder Is Nothing Then
            SetTopMost(False)
            CancelImport = False
            ShowHourGlass()
            SetToolBarEnabled(False)
            Try
                ImportContactsFromFolder(olFolder)
            Catch ex As Exception
                ShowHourGlass(False)
                SetTopMost(False)
                ResetStatusBarText()
                Msg = MsgBoxAPI("An error occurred, or access was denied." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            End Try
            SetToolBarEnabled(True)
        End If
        SetTopMost(False)
        ShowHourGlass(False)
    End Sub
    ''' <summary>
    ''' Visits items from the highest 1-based index down to 1. Only MailItems count, and each adds
    ''' its sender address with empty names. Afterwards every subfolder except one named "Deleted
    ''' Items" is handled the same way, depth first. The Catch is per level, so an error in one
    ''' subfolder is reported and the parent goes on with its next subfolder.
    ''' </summary>
    Sub ImportContactsFromFolder(ByVal CurrentFolder As Outlook.MAPIFolder)
        Dim lngNumberOfMessages As Long
        Dim itmMessage As Outlook.MailItem
        Dim objMessage As Object
        Dim blnSetFocusBack As Boolean = False
        Dim strName, strLastName, strFirstName As String

        Try
            For lngNumberOfMessages = CurrentFolder.Items.Count To 1 Step -1
                ' Exit Sub ends only this level. Deeper calls that parents still make return at
                ' their first item for as long as CancelImport stays set.
                If CancelImport Then Exit Sub
                objMessage = CurrentFolder.Items(lngNumberOfMessages)
                If TypeOf objMessage Is Outlook.MailItem Then
                    itmMessage = CType(objMessage, Outlook.MailItem)
                    strName = itmMessage.SenderEmailAddress
                    strFirstName = ""
                    strLastName = ""
                    AddContact(strName, strFirstName, strLastName)
                    If Not blnSetFocusBack Then
                        SetTopMost(False)
                        blnSetFocusBack = True
                    End If
                    ' The refresh interval follows the item index, not the number of MailItems
                    ' found, so with mixed item types it comes at every tenth index position.
                    If lngNumberOfMessages Mod 10 = 0 Then
                        ResetStatusBarText()
                        System.Windows.Forms.Application.DoEvents()
                        ShowHourGlass()
                    End If
                End If
            Next
            Dim objSubFolder As Outlook.MAPIFolder
            For Each objSubFolder In CurrentFolder.Folders
                If objSubFolder.Name <> "Deleted Items" Then
                    ImportContactsFromFolder(objSubFolder)
                End If
            Next
        Catch ex As System.Exception
            ShowHourGlass(False)
            SetTopMost(False)
            ResetStatusBarText()
            Msg = MsgBoxAPI("An error occurred, or access was denied." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
        SetTopMost(False)
    End Sub
    ''' <summary>
    ''' Setting TopMost to True raises the form above other windows. Switching it straight back to
    ''' False leaves the form raised without pinning it on top, unless Permanently is passed.
    ''' </summary>
    Sub SetTopMost(Optional ByVal Permanently As Boolean = False)
        frmMain.TopMost = True
        If Not Permanently Then frmMain.TopMost = False
    End Sub
    ''' <summary>
    ''' Inserts the stored signature, preceded by a line break, at the editor's current selection.
    ''' An empty setting does nothing, and any error lands at PROC_ERR with the cursor restored.
    ''' </summary>
    Sub InsertSignature()
        On Error GoTo PROC_ERR
        Dim strSignature As String
        ShowHourGlass()
        strSignature = GetSetting(AppName, REGFOLDER_SETTINGS, "Signature", "")
        If Len(strSignature) > 0 Then
            frmMain.txtEmailBody.Focus()
            frmMain.txtEmailBody.SelectedHtml = "<br>" & strSignature
        End If
        ShowHourGlass(False)
        Exit Sub
PROC_ERR:
        ShowHourGlass(False)
        If Err.Number <> 0 Then Msg = MsgBoxAPI("Signature could not be added.", MsgBoxStyle.Critical)
    End Sub
    Sub RemoveDuplicates()
        Dim strLast As String = ""
        Dim strText As String = ""
        Dim NumAddresses As Integer

        ' Shares m_blnAlreadyStarted with the file and save routines. If one of them holds it,
        ' this returns at once and nothing is removed; every later exit below releases it.
        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Sub
        End If

        SetStatusBarText("Removing duplicate email addresses...")
        System.Windows.Forms.Application.DoEvents()
        ShowHourGlass()
        ' now sort the list
        ContactsDataTable.DefaultView.Sort = COLUMN_EMAIL_ADDRESS
        ' Fewer than two contacts cannot hold a duplicate, so the guard is released and the method
        ' ends.
        NumAddresses = GetContactRowCount()
        Console.WriteLine("NumAddresses: " & NumAddresses)
        If NumAddresses < 2 Then
            ResetStatusBarText()
            ShowHourGlass(False)
            m_blnAlreadyStarted = False
            Exit Sub
        End If

        ' The grid is read-only during the walk, so an edit started during DoEvents cannot change
        ' the rows being compared.
        grdContacts.ReadOnly = True
        For intRowIndex As Integer = NumAddresses - 1 To 0 Step -1
            If Not IsDBNull(grdContacts.Rows.Item(intRowIndex).Cells(1).FormattedValue) Then
                strText = LCase(Trim(grdContacts.Rows.Item(intRowIndex).Cells(1).FormattedValue))
                If strText = strLast Then
                    ' Duplicate
                    DeleteContact(intRowIndex)
                    m_blnListDirty = True
                    ' After a delete, the row that was below moves into this index, and strLast is
                    ' reread from it so the comparison continues against the surviving copy.
                    If Not IsDBNull(grdContacts.Rows.Item(intRowIndex).Cells(1).FormattedValue) Then
                        strLast = LCase(Trim(grdContacts.Rows.Item(intRowIndex).Cells(1).FormattedValue))
                    End If
                Else
                    'Not a duplicate
                    strLast = strText
                End If
                System.Windows.Forms.Application.DoEvents()
                ShowHourGlass()
            End If
        Next

        SelectContactRow(0)
        RemoveEmptyRows()
        grdContacts.ReadOnly = False
        ResetStatusBarText()
        ShowHourGlass(False)
        m_blnAlreadyStarted = False

    End Sub
    Sub RemoveEmptyRows()

    End Sub
    ''' <summary>
    ''' Only an index from 0 to RowCount - 1 is selected; that range includes the grid's empty new
    ''' row.
    ''' </summary>
    Sub SelectContactRow(ByVal RowIndex As Integer)
        grdContacts.MultiSelect = False
        grdContacts.MultiSelect = True
        If RowIndex > -1 And RowIndex < grdContacts.RowCount Then
            grdContacts.Rows(RowIndex).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Style may be a MsgBoxStyle or its numeric value. Returns the button that was pressed.
    ''' </summary>
    Function MsgBoxAPI(ByRef Msg As String, Optional ByRef Style As Object = Nothing, Optional ByRef Title As Object = Nothing) As MsgBoxResult

        'Default arguments
        If IsNothing(Style) Then Style = MsgBoxStyle.OkOnly
        If IsNothing(Title) Then Title = AppTitle
        ' A combined style such as Question + YesNoCancel arrives as one value and is converted to
        ' MsgBoxStyle unchanged.
        MsgBoxAPI = MsgBox(Msg, CType(Style, MsgBoxStyle), Title)

    End Function
    ''' <summary>
    ''' Shows an open or save dialog chosen by Mode and returns the full path, or "" when cancelled
    ''' or failed. The dialog starts at the folder and file name remembered from the last successful
    ''' pick. The guard is held for the whole dialog, so a second call made meanwhile, or
    ''' RemoveDuplicates, returns at once. A blocked call returns Nothing, which the callers' = ""
    ''' tests treat as empty.
    ''' </summary>
    Public Function GetFileLocation(ByRef Mode As String, Optional ByRef DialogTitle As String = Nothing) As String
        Dim objFileDialog As System.Windows.Forms.FileDialog
        Dim strPath, strFileName, strFullPath As String

        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Function
        End If

        strPath = GetSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, "")
        strFileName = GetSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_FILENAME, "")
        On Error GoTo PROC_ERR
        ' Filter indexes 1, 2 and 3 pick the text, HTML and all-files entries of the filter below,
        ' so contacts default to .txt and messages to HTML. Any other mode gets a save dialog on
        ' all files.
        Select Case Mode
            Case FILE_OPEN_CONTACTS
                objFileDialog = New System.Windows.Forms.OpenFileDialog
                objFileDialog.FilterIndex = 1
            Case FILE_OPEN_MESSAGE
                objFileDialog = New System.Windows.Forms.OpenFileDialog
                objFileDialog.FilterIndex = 2
            Case FILE_OPEN_ATTACHMENT
                objFileDialog = New System.Windows.Forms.OpenFileDialog
                objFileDialog.FilterIndex = 3
            Case FILE_SAVE_CONTACTS, FILE_SAVE_AS_CONTACTS
                objFileDialog = New System.Windows.Forms.SaveFileDialog
                objFileDialog.FilterIndex = 1
            Case FILE_SAVE_MESSAGE, FILE_SAVE_AS_MESSAGE
                objFileDialog = New System.Windows.Forms.SaveFileDialog
                objFileDialog.FilterIndex = 2
            Case Else
                objFileDialog = New System.Windows.Forms.SaveFileDialog
                objFileDialog.FilterIndex = 3
        End Select
        If DialogTitle Is Nothing Then
            ' Without a DialogTitle argument, the Mode string itself becomes the dialog caption.
            objFileDialog.Title = Mode
        Else
            objFileDialog.Title = DialogTitle
        End If
        objFileDialog.Filter = "Text files (*.txt)|*.txt|HTML files (*.htm;*.html)|*.htm;*.html|All files (*.*)|*.*"
        objFileDialog.InitialDirectory = strPath
        objFileDialog.FileName = strFileName

        If objFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            strFullPath = objFileDialog.FileName
            ' Example: "/data/lists/a.txt" gives the path "/data/lists/" and the file name
            ' "a.txt". Both are stored so the next dialog opens there.
            strPath = GetPath(strFullPath)
            strFileName = Right$(strFullPath, Len(strFullPath) - Len(strPath))
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, strPath)
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_FILENAME, strFileName)
            GetFileLocation = strFullPath
            m_blnAlreadyStarted = False
            m_blnFileDialogCancelled = False
            Exit Function
        End If

' Reached both on a cancelled dialog, by falling out of the If, and on any error. Both cases
' return "", mark the dialog as cancelled and release the guard.
PROC_ERR:
        GetFileLocation = ""
        m_blnFileDialogCancelled = True
        m_blnAlreadyStarted = False
    End Function
    ''' <summary>
    ''' Loads the chosen file into the HTML editor. An empty path, from a cancel or a held guard,
    ''' ends without a message. Error 53, the runtime's file-not-found code, gets its own message.
    ''' </summary>
    Sub OpenMessage()
        EmailMessagePath = GetFileLocation(FILE_OPEN_MESSAGE)
        If EmailMessagePath = "" Then
            m_blnAlreadyStarted = False
            Exit Sub
        End If
        On Error GoTo PROC_ERR
        ShowHourGlass()
        SetStatusBarText("Opening email message...")
        frmMain.txtEmailBody.Text = ""
        frmMain.txtEmailBody.LoadFromFile(EmailMessagePath)
        ' Freshly loaded content counts as loaded and not yet modified.
        m_blnMessageDirty = False
        m_blnMessageLoaded = True
        Exit Sub

PROC_ERR:
        ShowHourGlass(False)
        If Err.Number Then
            Select Case Err.Number
                Case 53
                    Msg = MsgBoxAPI("File not found at that location.", MsgBoxStyle.Critical)
                Case Else
                    Msg = MsgBoxAPI("File could not be opened." & vbCrLf & vbCrLf & Err.Description, MsgBoxStyle.Critical, "File Open Error")
            End Select
        End If
        ResetStatusBarText()
        m_blnAlreadyStarted = False
    End Sub
    ''' <summary>
    ''' Adds one row, filling cells 1 to 3; column 0 is the auto-increment ID and fills itself.
    ''' Every import, extraction and file load passes through here one address at a time.
    ''' </summary>
    Sub AddContact(ByRef EmailAddress As String, Optional ByRef FirstName As String = "", _
                    Optional ByRef LastName As String = "")
        Dim newRow As DataRow = ContactsDataTable.NewRow()
        newRow(1) = EmailAddress
        newRow(2) = FirstName
        newRow(3) = LastName
        ' Mono's grid, bound to an empty list, takes the first added row for the user's new row
        ' and loses it, so the new row is taken away while that first row is added.
        grdContacts.AllowUserToAddRows = ContactsDataTable.DefaultView.Count > 0
        ContactsDataTable.Rows.Add(newRow)
        grdContacts.AllowUserToAddRows = True
        ' Committing after each add leaves every row in the Unchanged state.
        ContactsDataTable.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Replaces the contacts with the lines of a tab-separated file: an address, then an optional
    ''' first and last name. With no argument the file dialog supplies the path, and an empty result
    ''' ends without touching the grid. During the load the grid is unbound and its layout
    ''' suspended; both are restored on success and in PROC_ERR alike.
    ''' </summary>
    Sub OpenList(Optional ByRef ListPath As String = Nothing)
        Dim strLine As String
        Dim strAddress As String = ""
        Dim strFirstName As String = ""
        Dim strLastName As String = ""
        Dim strResult() As String
        Dim blnDuplicates As Boolean = False
        Dim intFileNumber As Integer
        Dim intNumEmailAddresses As Short

        If IsNothing(ListPath) Then
            ' No path was specified as an argument. Show File Open dialog
            EmailListPath = GetFileLocation(FILE_OPEN_CONTACTS)
        Else
            EmailListPath = ListPath
        End If

        If EmailListPath = "" Then
            m_blnAlreadyStarted = False
            Exit Sub
        End If
        On Error GoTo PROC_ERR
        System.Windows.Forms.Application.DoEvents()
        ShowHourGlass()
        SetStatusBarText("Loading contacts...")
        grdContacts.SuspendLayout()

        ' The table is emptied, then ConfigureDataSource builds and binds a new one, so the grid
        ' columns exist for ConfigureDataGrid.
        ContactsDataTable.Clear()
        ConfigureDataSource()
        ConfigureDataGrid()

        ContactsDataTable.BeginLoadData()
        ' Unbinding while rows are added keeps the grid from reacting to each one; it is bound
        ' again after EndLoadData.
        grdContacts.DataSource = Nothing
        intFileNumber = FreeFile()
        FileOpen(intFileNumber, EmailListPath, OpenMode.Input)

        ' The setting is read once before the loop, and the duplicate pass runs only after the
        ' whole file is in.
        If GetLoadDuplicatesSetting() Then
            blnDuplicates = True
        End If

        Do While Not EOF(intFileNumber)
            ' The counter is a Short, so a file with more than 32767 lines overflows here and
            ' lands in PROC_ERR, whose message mentions too many addresses.
            intNumEmailAddresses = intNumEmailAddresses + 1
            strLine = Trim$(LineInput(intFileNumber))
            strResult = strLine.Split(vbTab, 3, StringSplitOptions.None)
            strAddress = strResult(0)
            If strResult.Length > 1 Then
                strFirstName = strResult(1)
            End If

            If strResult.Length > 2 Then
                strLastName = strResult(2)
            End If

            AddContact(strAddress, strFirstName, strLastName)
            ' The fields are cleared after each row, so a line with fewer fields does not inherit
            ' names from the line before.
            strAddress = ""
            strFirstName = ""
            strLastName = ""
            ' On every tenth line, at 10, 20 and so on, the status shows the running count and
            ' DoEvents keeps the window responsive.
            If intNumEmailAddresses Mod 10 = 0 Then
                SetStatusBarText("Loading contacts (" & intNumEmailAddresses & ")...")
                System.Windows.Forms.Application.DoEvents()
                ShowHourGlass()
            End If
        Loop

        FileClose()
        ContactsDataTable.EndLoadData()
        grdContacts.DataSource = ContactsDataTable

        ' The column settings are applied again to the rebound grid.
        ConfigureDataGrid()
        m_blnListDirty = False
        m_blnListLoaded = True

        ' RemoveDuplicates takes the guard itself, and OpenList does not hold it at this point
        ' because GetFileLocation released it before returning.
        If blnDuplicates = True Then
            RemoveDuplicates()
        End If
        grdContacts.ResumeLayout()
        ResetStatusBarText()
        frmMain.txtFindAddress.Text = ""
        frmMain.txtFindAddress.Focus()
        ' The path goes to the top of the recent-files list and into the window title.
        AddToFileMenu(EmailListPath)
        If Registered Then
            frmMain.Text = AppTitle & " - " & EmailListPath
        Else
            frmMain.Text = AppTitle & " (unregistered) - " & EmailListPath
        End If
        Cursor.Current = Cursors.Default
        m_blnAlreadyStarted = False
        Exit Sub

PROC_ERR:
        FileClose()
        ' The grid is bound again to the table, as after a load, so that it shows the contacts.
        ContactsDataTable.EndLoadData()
        grdContacts.DataSource = ContactsDataTable
        ConfigureDataGrid()
        grdContacts.ResumeLayout()
        ShowHourGlass(False)
        If Err.Number Then
            Select Case Err.Number
                Case 53
                    Msg = MsgBoxAPI("File not found at that location.", MsgBoxStyle.Critical)
                Case Else
                    Msg = MsgBoxAPI("File could not be opened or contained too many addresses.", MsgBoxStyle.Critical, "File Open Error")
            End Select
        End If
        ResetStatusBarText()
        m_blnAlreadyStarted = False

    End Sub
    ''' <summary>
    ''' A RowCount of 1 means only the grid's empty new row is present, so no list is loaded. Yes
    ''' opens a list first; any other answer ends without showing the remove dialog.
    ''' </summary>
    Sub ProcessRemoveRequests()
        ' Display a prompt if the Contacts list is blank
        If grdContacts.RowCount = 1 Then
            Msg = MsgBoxAPI("A mailing list needs to be open before addresses can be removed." & vbCrLf & _
                            vbCrLf & "Would you like to open a mailing list now?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Msg = MsgBoxResult.Yes Then
                OpenList()
            Else
                Exit Sub
            End If
        End If
        frmRemoves.ShowDialog(frmMain)
    End Sub

    ''' <summary>
    ''' In a folder the user picks, finds each message whose subject contains RemoveText and removes
    ''' every contact whose address starts with that message's sender; the subject test ignores
    ''' case. Items run from the highest index down and only MailItems are checked. The loop stops
    ''' on CancelRemoveRequest or once the list is empty. Subfolders are not visited.
    ''' </summary>
    Sub RemoveFromOutlookMessages(ByVal RemoveText As String)
        SetStatusBarText("")
        Dim strSubject As String
        CancelRemoveRequest = False
        Dim lngMessageIndex As Long
        Dim olFolder As Outlook.MAPIFolder
        Dim itmMessage As Outlook.MailItem
        Dim objMessage As Object

        Try
            OpenOutlookSession()
        Catch ex As Exception
            Msg = MsgBoxAPI("An error occurred while trying to load Outlook." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Exit Sub
        End Try

        olFolder = m_OutlookNameSpace.PickFolder()
        If Not olFolder Is Nothing Then
            SetTopMost(False)
            ShowHourGlass()
            SetToolBarEnabled(False)
            Try
                For lngMessageIndex = olFolder.Items.Count To 1 Step -1
                    If CancelRemoveRequest Or GetContactRowCount() = 0 Then
                        Exit For
                    End If
                    objMessage = olFolder.Items(lngMessageIndex)
                    If TypeOf objMessage Is Outlook.MailItem Then
                        itmMessage = CType(objMessage, Outlook.MailItem)
                        strSubject = itmMessage.Subject
                        If Not String.IsNullOrEmpty(strSubject) Then
                            ' Both sides are upper-cased, so "unsubscribe" matches a subject such
                            ' as "Please UNSUBSCRIBE me".
                            If strSubject.ToUpper.Contains(RemoveText.ToUpper) Then
                                RemoveMatchingContacts(itmMessage.SenderEmailAddress)
                            End If
                        End If
                        If (lngMessageIndex Mod 10 = 0) Then
                            ResetStatusBarText()
                            System.Windows.Forms.Application.DoEvents()
                            ShowHourGlass()
                        End If
                    End If
                Next
            Catch ex As Exception
                ShowHourGlass(False)
                SetTopMost(False)
                ResetStatusBarText()
                Msg = MsgBoxAPI("An error occurred, or access was denied." & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            End Try
            SetToolBarEnabled(True)
        End If

        SetTopMost(False)
        ShowHourGlass(False)
    End Sub
    ''' <summary>
    ''' Reads a remove list chosen in a file dialog and, for each line, removes the contacts whose
    ''' address starts with that line's first tab field. The guard is taken only after the dialog
    ''' closes with OK, so a cancelled dialog leaves it untouched.
    ''' </summary>
    Sub RemoveFromFile()
        Dim ofd As New OpenFileDialog()
        Dim strFields As String()
        Dim NumEmailAddresses As Long
        Dim strAddress As String
        Dim intFileNumber As Short

        SetStatusBarText("")

        On Error GoTo PROC_ERR
        ofd.Filter = "Text (*.txt)|*.txt|All Files(*.*)|*.*"
        ofd.DefaultExt = "*.txt"
        ofd.Title = "Open file containing addresses to remove"
        If ofd.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Dim RemoveFile As String = ofd.FileName

        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Sub
        End If

        ShowHourGlass()
        SetStatusBarText("Deleting remove requests...")

        intFileNumber = FreeFile()
        FileOpen(intFileNumber, RemoveFile, OpenMode.Input)

        If Err.Number <> 0 Then
            Msg = MsgBoxAPI("File not found at that location.", MsgBoxStyle.Exclamation)
            Err.Clear()
        Else
            NumEmailAddresses = 0
            Do While Not EOF(intFileNumber)
                ' The status shows a running line count, and DoEvents after each line keeps the
                ' window responsive. A blank line reaches RemoveMatchingContacts as "", which
                ' removes nothing.
                NumEmailAddresses = NumEmailAddresses + 1
                SetStatusBarText("Processing remove requests (" & NumEmailAddresses & ")")
                strAddress = Trim$(LineInput(intFileNumber))
                strFields = strAddress.Split(vbTab, 3, StringSplitOptions.None)
                strAddress = strFields(0)
                RemoveMatchingContacts(strAddress)

                System.Windows.Forms.Application.DoEvents()
                ShowHourGlass()
            Loop
        End If

' Success also falls through to this point. The file is closed and the guard released, and the
' error box appears only when Err is set.
PROC_ERR:
        FileClose(intFileNumber)
        m_blnAlreadyStarted = False
        Cursor.Current = Cursors.Default
        If Err.Number <> 0 Then Msg = MsgBoxAPI("An error occurred while processing your remove list." & vbCrLf & _
        "Please report the following information to" & vbCrLf & _
        "support@mailtool.example" & vbCrLf & vbCrLf & _
        "Error Location: CompareRemoveList" & vbCrLf & _
        "Error Number: " & Err.Number & vbCrLf & _
        "Description: " & Err.Description, MsgBoxStyle.Critical)
    End Sub
    Sub DeleteSelectedContacts()
        For Each row As DataGridViewRow In grdContacts.SelectedRows
            DeleteContact(row.Index)
        Next
    End Sub
    ''' <summary>
    ''' Deletes through the list that the grid shows, because Mono's grid does not pass
    ''' Rows.RemoveAt on to its data source.
    ''' </summary>
    Sub DeleteContact(ByVal RowIndex As Integer)
        ContactsDataTable.DefaultView.Delete(RowIndex)
    End Sub

    ''' <summary>
    ''' Removes the selected entries of a ListBox under the shared guard. When every entry is
    ''' selected, the box is cleared in one step. Otherwise the loop walks from the last index down,
    ''' so each RemoveAt leaves the indexes still to visit unchanged. Only the box named
    ''' "lstAddresses" marks the contact list as modified.
    ''' </summary>
    Sub DeleteItem(ByRef ThisListBox As System.Windows.Forms.ListBox)
        Dim y As Short
        Dim iCount, intSelectedCount As Integer

        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Sub
        End If

        iCount = ThisListBox.Items.Count
        intSelectedCount = ThisListBox.SelectedItems.Count

        If intSelectedCount = 0 Then
            m_blnAlreadyStarted = False
            Exit Sub
        End If

        If intSelectedCount = ThisListBox.Items.Count Then
            ThisListBox.Items.Clear()
            If ThisListBox.Name = "lstAddresses" Then
                m_blnListDirty = True
            End If
            m_blnAlreadyStarted = False
            Exit Sub
        Else
            If ThisListBox.Name = "lstAddresses" Then
                SetStatusBarText("Removing contacts...")
            End If
            For y = iCount - 1 To 0 Step -1
                If ThisListBox.GetSelected(y) = True Then
                    ThisListBox.Items.RemoveAt(y)
                    System.Windows.Forms.Application.DoEvents()
                End If
            Next y
            If ThisListBox.Name = "lstAddresses" Then m_blnListDirty = True
            m_blnAlreadyStarted = False
        End If
    End Sub
    ''' <summary>
    ''' Writes all contacts, as GetContacts formats them, to EmailListPath in a single PrintLine,
    ''' replacing the file; a ListPath argument also becomes the new current path. On success the
    ''' file joins the recent list and the window title. On error the file is closed, the message
    ''' shown and the guard released.
    ''' </summary>
    Sub SaveList(Optional ByRef ListPath As String = Nothing)
        Dim intFileNumber As Integer

        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Sub
        End If

        On Error GoTo PROC_ERR
        ShowHourGlass()
        SetStatusBarText("Saving contacts...")

        If Not IsNothing(ListPath) Then
            EmailListPath = ListPath
        End If

        intFileNumber = FreeFile()
        FileOpen(intFileNumber, EmailListPath, OpenMode.Output)
        ' PrintLine adds a line ending after the text, so the saved file ends with one even though
        ' GetContacts drops its final one.
        PrintLine(intFileNumber, GetContacts)
        FileClose()
        ResetStatusBarText()
        AddToFileMenu(EmailListPath)
        If Registered Then
            frmMain.Text = AppTitle & " - " & EmailListPath
        Else
            frmMain.Text = AppTitle & " (unregistered) - " & EmailListPath
        End If
        m_blnListDirty = False
        m_blnListLoaded = True
        ShowHourGlass(False)

        m_blnAlreadyStarted = False
        Exit Sub
PROC_ERR:
        FileClose()
        ShowHourGlass(False)
        Msg = MsgBoxAPI("An error occurred while attempting to save the file:" & vbCrLf & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Save Error")
        m_blnAlreadyStarted = False
    End Sub
    ''' <summary>
    ''' GetFileLocation stores the chosen path in EmailListPath and releases the guard before
    ''' returning. SaveList can then take the guard and, called without an argument, write to that
    ''' path.
    ''' </summary>
    Sub SaveListAs()
        EmailListPath = GetFileLocation(FILE_SAVE_AS_CONTACTS)
        If EmailListPath = "" Then
            Exit Sub
        End If
        SaveList()
    End Sub

    Function FormatContact(ByVal RowIndex As Integer) As String
        Dim strEmailAddress, strFirstName, strLastName As String
        strEmailAddress = ""
        strFirstName = ""
        strLastName = ""
        If Not IsDBNull(grdContacts.Rows(RowIndex).Cells.Item(COLUMN_EMAIL_ADDRESS).FormattedValue) Then
            strEmailAddress = grdContacts.Rows(RowIndex).Cells.Item(COLUMN_EMAIL_ADDRESS).FormattedValue
        End If
        If Not IsDBNull(grdContacts.Rows(RowIndex).Cells.Item(COLUMN_FIRST_NAME).FormattedValue) Then
            strFirstName = grdContacts.Rows(RowIndex).Cells.Item(COLUMN_FIRST_NAME).FormattedValue
        End If

        If Not IsDBNull(grdContacts.Rows(RowIndex).Cells.Item(COLUMN_LAST_NAME).FormattedValue) Then
            strLastName = grdContacts.Rows(RowIndex).Cells.Item(COLUMN_LAST_NAME).FormattedValue
        End If

        FormatContact = strEmailAddress & vbTab & strFirstName & vbTab & strLastName
    End Function
    Function FormatFullName(ByVal FirstName As String, ByVal LastName As String) As String
        FormatFullName = FirstName & " " & LastName

    End Function

    ''' <summary>
    ''' Builds the whole list: one FormatContact line per real row, joined with CRLF and without a
    ''' trailing one. Lines gather in strLine and move into strText whenever the index is a multiple
    ''' of 100, that is at 0, 100, 200. Two contacts give "line1&lt;CRLF&gt;line2", and no contacts
    ''' give "".
    ''' </summary>
    Function GetContacts() As String
        Dim intNumAddresses As Integer
        Dim Index As Integer
        intNumAddresses = GetContactRowCount()
        Index = 0
        Dim strLine As String = ""
        Dim strText As String = ""
        ' Finish any active editing
        grdContacts.EndEdit()

        If intNumAddresses > 0 Then
            For Index = 0 To intNumAddresses - 1
                strLine = strLine & FormatContact(Index) & vbCrLf
                If Index Mod 100 = 0 Then
                    strText = strText & strLine
                    strLine = ""
                End If
            Next
            strText = strText & strLine
            If strText.EndsWith(vbCrLf) Then
                strText = Mid(strText, 1, Len(strText) - 2)
            End If
        Else
            strText = ""
        End If
        GetContacts = strText
    End Function
    ''' <summary>
    ''' The list text is built before the dialog, so an empty list is reported without showing the
    ''' dialog, and the text is ready when Print runs.
    ''' </summary>
    Sub PrintList()
        Dim objPrintDialog As New PrintDialog()
        objPrintDialog.Document = frmMain.m_PrinterDocumentAddresses
        ContactListText = GetContacts()
        If ContactListText = "" Then
            Msg = MsgBoxAPI("There are no contacts to print.", MsgBoxStyle.Information)
        Else
            If objPrintDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                frmMain.m_PrinterDocumentAddresses.Print()
            End If
        End If

    End Sub
    Sub PrintMessage()
        If frmMain.txtEmailBody.InnerText = "" Then
            Msg = MsgBoxAPI("There is no message text to print.", MsgBoxStyle.Information)
        Else
            frmMain.txtEmailBody.DocumentPrint()
        End If
    End Sub
    ''' <summary>
    ''' Saves the editor's content to EmailMessagePath under the shared guard. A MessagePath
    ''' argument is used instead and becomes the current path; SaveMessageAs sets the path through
    ''' GetFileLocation first.
    ''' </summary>
    Sub SaveMessage(Optional ByRef MessagePath As String = Nothing)
        If Not m_blnAlreadyStarted Then
            m_blnAlreadyStarted = True
        Else
            Exit Sub
        End If

        On Error GoTo PROC_ERR
        ShowHourGlass()
        SetStatusBarText("Saving message...")
        If Not IsNothing(MessagePath) Then
            EmailMessagePath = MessagePath
        End If
        frmMain.txtEmailBody.SaveFile(EmailMessagePath)
        m_blnMessageDirty = False
        m_blnMessageLoaded = True
        ShowHourGlass(False)

        m_blnAlreadyStarted = False
        Exit Sub
PROC_ERR:
        ShowHourGlass(False)
        Msg = MsgBoxAPI("Message could not be saved." & vbCrLf & vbCrLf & Err.Description, MsgBoxStyle.Critical, "Save Error")
        m_blnAlreadyStarted = False
    End Sub
    Sub SaveMessageAs()
        EmailMessagePath = GetFileLocation(FILE_SAVE_AS_MESSAGE)
        If EmailMessagePath = "" Then
            Exit Sub
        End If
        SaveMessage()
    End Sub
    Function GetClipBoardText() As String
        Dim objClipboardData As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()
        ' Returns "" when the clipboard holds no text; an empty clipboard gives Nothing on Mono.
        If objClipboardData IsNot Nothing AndAlso objClipboardData.GetDataPresent(DataFormats.Text) Then
            GetClipBoardText = CType(objClipboardData.GetData(DataFormats.Text), String)
        Else
            GetClipBoardText = ""
        End If
    End Function

    Sub RemoveMatchingContacts(ByVal FilterText As String)
        ' Every address starts with "", so an empty text (a blank line of a remove list, a message
        ' with no sender) removes nothing.
        If FilterText = "" Then Exit Sub
        SetStatusBarText("Removing matching contacts...")
        Dim RowIndex As Integer
        Dim blnFound As Boolean
        Do
            RowIndex = FindContactRow(FilterText)
            If RowIndex > -1 Then
                blnFound = True
                DeleteContact(RowIndex)
            Else
                blnFound = False
            End If
        Loop While blnFound
        ' The list is marked modified even when no row matched.
        m_blnListDirty = True
    End Sub
    ''' <summary>
    ''' Returns the index of the first grid row whose address starts with SearchText, ignoring case,
    ''' or -1. A filtered Select on the table serves as a quick test: when it finds nothing, -1
    ''' comes back without scanning the grid. Text containing &lt; or &gt; skips that test and goes
    ''' straight to the scan.
    ''' </summary>
    Function FindContactRow(ByVal SearchText As String) As Integer
        Dim strFilter As String
        Dim RowIndex As Integer = 0
        Dim LastRowIndex As Integer = GetContactRowCount()
        Dim strSort As String
        FindContactRow = -1
        ' The sort string mirrors the grid's current sort for the Select; SortedColumn is read
        ' only when the sort order is ascending or descending.
        If grdContacts.SortOrder = SortOrder.Ascending Then
            strSort = grdContacts.SortedColumn.Name & " ASC"
        ElseIf grdContacts.SortOrder = SortOrder.Descending Then
            strSort = grdContacts.SortedColumn.Name & " DESC"
        Else
            strSort = ""
        End If
        Dim rows() As DataRow
        If Not (SearchText.Contains("<") Or SearchText.Contains(">")) Then
            ' Like with a trailing * is a prefix test, and EscapeFilterValue keeps the search text
            ' literal inside the filter expression.
            strFilter = "[Email Address] Like '" & EscapeFilterValue(SearchText) & "*'"
            rows = ContactsDataTable.Select(strFilter, strSort)
            If rows.Length = 0 Then
                Return -1
            End If
        End If
        ' The scan runs over grid rows in the order shown, from index 0 up to GetContactRowCount,
        ' and the first row that passes both tests wins.
        For RowIndex = 0 To LastRowIndex
            If grdContacts.Rows(RowIndex).Cells(COLUMN_EMAIL_ADDRESS).FormattedValue <> String.Empty AndAlso _
               grdContacts.Rows(RowIndex).Cells(COLUMN_EMAIL_ADDRESS).FormattedValue.ToString().ToLower().StartsWith(SearchText.ToLower()) Then
                FindContactRow = RowIndex
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Makes a value literal inside a DataColumn Like string. [, ], * and % are wrapped in brackets
    ''' so they lose their wildcard or bracket meaning. A single quote is doubled so it stays inside
    ''' the quoted literal. Example: "o'neil*" becomes "o''neil[*]".
    ''' </summary>
    Private Function EscapeFilterValue(ByVal Value As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each ch As Char In Value
            Select Case ch
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Selects and scrolls to the first prefix match. The selection is cleared first, so no match
    ''' leaves nothing selected.
    ''' </summary>
    Sub SelectMatchingContact(ByVal SearchText As String)
        Dim RowIndex As Integer = FindContactRow(SearchText)
        grdContacts.ClearSelection()
        If RowIndex > -1 Then
            grdContacts.Rows(RowIndex).Selected = True
            grdContacts.FirstDisplayedScrollingRowIndex = RowIndex
        End If
    End Sub
    Sub ShowOnlyMatchingContacts(ByVal SearchText As String)
        SetStatusBarText("Removing unmatching contacts...")
        Dim RowIndex As Integer
        Dim LastRowIndex As Integer = GetContactRowCount()
        Dim strAddress As String
        grdContacts.ReadOnly = True
        grdContacts.Enabled = False
        For RowIndex = LastRowIndex - 1 To 0 Step -1
            strAddress = UCase(grdContacts.Rows(RowIndex).Cells(COLUMN_EMAIL_ADDRESS).FormattedValue)
            If InStr(strAddress, UCase(SearchText)) = 0 Then
                DeleteContact(RowIndex)
            End If
        Next
        grdContacts.ReadOnly = False
        grdContacts.Enabled = True
        grdContacts.Refresh()
        m_blnListDirty = True
    End Sub
    ''' <summary>
    ''' Puts MenuCaption first in the four-entry recent-files list and keeps the other entries in
    ''' their order, minus any copy of MenuCaption. Example: with a, b, c, d stored, opening c
    ''' stores c, a, b, d; opening a new file e stores e, a, b, c, and d drops off. The new order is
    ''' saved, then the menu is rebuilt from the settings.
    ''' </summary>
    Sub AddToFileMenu(ByRef MenuCaption As String)
        Dim intIndex, intCount As Short
        Dim strFiles(3) As String
        On Error Resume Next
        For intIndex = 0 To 3
            If LastFileNames(intIndex, 1) <> MenuCaption Then
                strFiles(intCount) = LastFileNames(intIndex, 1)
                intCount = intCount + 1
            End If
        Next
        SaveSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_FIRST, MenuCaption)
        SaveSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_SECOND, strFiles(0))
        SaveSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_THIRD, strFiles(1))
        SaveSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_FOURTH, strFiles(2))
        UpdateLastFilesUsedMenu()
    End Sub
    Sub DeleteMenus()
    End Sub
    ''' <summary>
    ''' Reads the four recent paths from settings into column 1 of LastFileNames; column 0 holds the
    ''' "&amp;1 " to "&amp;4 " accelerator prefixes. A menu entry is shown for each non-empty path,
    ''' and the separator appears along with the first entry. Any error ends the update silently.
    ''' </summary>
    Sub UpdateLastFilesUsedMenu()
        On Error GoTo PROC_ERR
        LastFileNames(0, 0) = "&1 "
        LastFileNames(1, 0) = "&2 "
        LastFileNames(2, 0) = "&3 "
        LastFileNames(3, 0) = "&4 "
        LastFileNames(0, 1) = GetSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_FIRST, "")
        LastFileNames(1, 1) = GetSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_SECOND, "")
        LastFileNames(2, 1) = GetSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_THIRD, "")
        LastFileNames(3, 1) = GetSetting(AppName, REGFOLDER_MENUS, REGKEY_MENUS_FOURTH, "")
        If LastFileNames(0, 1) <> "" Then
            frmMain.mnuSeparator1.Visible = True
            frmMain.mnuLastFileUsed_0.Text = LastFileNames(0, 0) & LastFileNames(0, 1)
            frmMain.mnuLastFileUsed_0.Visible = True
        End If
        If LastFileNames(1, 1) <> "" Then
            frmMain.mnuLastFileUsed_1.Text = LastFileNames(1, 0) & LastFileNames(1, 1)
            frmMain.mnuLastFileUsed_1.Visible = True
        End If
        If LastFileNames(2, 1) <> "" Then
            frmMain.mnuLastFileUsed_2.Text = LastFileNames(2, 0) & LastFileNames(2, 1)
            frmMain.mnuLastFileUsed_2.Visible = True
        End If
        If LastFileNames(3, 1) <> "" Then
            frmMain.mnuLastFileUsed_3.Text = LastFileNames(3, 0) & LastFileNames(3, 1)
            frmMain.mnuLastFileUsed_3.Visible = True
        End If
        Exit Sub
PROC_ERR:
    End Sub
    ''' <summary>
    ''' Turns Enter (13) into a Tab keystroke that moves focus to the next control and swallows
    ''' Space (32). Setting KeyAscii to 0 through ByRef cancels the original key for the caller.
    ''' </summary>
    Sub TabIfEnter(ByRef KeyAscii As Short)
        If KeyAscii = 13 Then
            SendKeys.Send("{tab}")
            KeyAscii = 0
        ElseIf KeyAscii = 32 Then
            KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Raised by m_MailManager, declared WithEvents. MessageNumber is 1-based, hence the "- 1" to
    ''' find the recipient's grid row. The bar's Maximum is reset on every call and the bar moves by
    ''' one per message.
    ''' </summary>
    Private Sub MessageSentHandler(ByVal EmailAddress As String, ByVal MessageNumber As Long, ByVal TotalMessageCount As Long) Handles m_MailManager.MessageSent
        ' SendListMail fills RecipientRowIndexes in step with Recipients, so message n maps to the
        ' grid row of the nth recipient, skipping rows without a valid address.
        Dim RowIndex As Integer = RecipientRowIndexes(MessageNumber - 1)
        grdContacts.Rows(RowIndex).Selected = True
        ' The grid scrolls only when the row index is beyond the number of fully shown rows, so
        ' early rows do not jump.
        If (RowIndex > grdContacts.DisplayedRowCount(False)) Then
            grdContacts.FirstDisplayedScrollingRowIndex = RowIndex
        End If


        frmSendMail.lblUpdate.Text = EmailAddress & " (" & MessageNumber & " of " & TotalMessageCount & ")"
        frmSendMail.picPercentBar.Maximum = TotalMessageCount
        frmSendMail.picPercentBar.Increment(1)

    End Sub
    ''' <summary>
    ''' Replaces the email, first-name and last-name fields in that order, then the full-name field.
    ''' When both names are empty, the full name comes from a stored default setting. Otherwise it
    ''' is the first and last name joined by a space, so "Ann" and "" give "Ann ".
    ''' </summary>
    Function GetMergedMailMessage(ByVal Message As String, ByVal EmailAddress As String, ByVal FirstName As String, ByVal LastName As String) As String
        Dim strMail As String
        Dim strDefaultMergeValue As String
        strMail = Message
        strMail = strMail.Replace(MERGE_EMAIL, EmailAddress)
        strMail = strMail.Replace(MERGE_FIRST_NAME, FirstName)
        strMail = strMail.Replace(MERGE_LAST_NAME, LastName)
        If FirstName = "" And LastName = "" Then
            ' Display Sir/Madam value
            strDefaultMergeValue = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MERGE_DEFAULT, SETTING_MERGE_DEFAULT)
            strMail = strMail.Replace(MERGE_FULL_NAME, strDefaultMergeValue)
        Else
            strMail = strMail.Replace(MERGE_FULL_NAME, FirstName & " " & LastName)
        End If
        GetMergedMailMessage = strMail
    End Function
    ''' <summary>
    ''' Collects the valid contacts of the grid and builds one message with subject, body and
    ''' attachments. It fills the SMTP account from settings and hands everything to a new
    ''' MailManager. SendMessages does the sending while MessageSentHandler tracks progress. A
    ''' cancel before sending, an empty recipient list and any error all go to PROC_ERR, which
    ''' closes the progress form and restores multi-select.
    ''' </summary>
    Sub SendListMail()
        Dim i, MailFormat, Priority As Integer
        Dim Subject, Body As String
        Dim ListBox As ListBox
        Dim AttachmentCount, RowIndex, LastRowIndex As Long
        Dim row As DataGridViewRow
        Dim Recipients As New RecipientList
        Dim Attachments As New AttachmentList
        Dim objMessage As New Message()
        Dim Account As New Account

        On Error GoTo PROC_ERR
        CancelSend = False
        ' Single selection lets MessageSentHandler highlight one row per sent message.
        grdContacts.MultiSelect = False
        grdContacts.FirstDisplayedScrollingRowIndex = 0
        ' Load form in background
        frmSendMail.Show(frmMain)

        SetStatusBarText("Loading contacts...")
        System.Windows.Forms.Application.DoEvents()
        ShowHourGlass()
        ' RowCount includes the grid's empty new row, so the loop stops at RowCount - 2, the last
        ' real row.
        LastRowIndex = grdContacts.RowCount
        Dim Recipient As Recipient
        RecipientRowIndexes.Clear()
        For RowIndex = 0 To LastRowIndex - 2
            If CancelSend Then
                GoTo PROC_ERR
            End If
            Recipient = New Recipient
            row = grdContacts.Rows(RowIndex)
            ' Only rows whose address passes IsEmailAddress become recipients. Their indexes go
            ' into RecipientRowIndexes in the same order, and MessageSentHandler relies on that
            ' order.
            If Not IsDBNull(row.Cells(COLUMN_EMAIL_ADDRESS).FormattedValue) And IsEmailAddress(row.Cells(COLUMN_EMAIL_ADDRESS).FormattedValue) Then
                Recipient.EmailAddress = row.Cells(COLUMN_EMAIL_ADDRESS).FormattedValue
                If Not IsDBNull(Recipient.FirstName = row.Cells(COLUMN_FIRST_NAME).FormattedValue) Then
                    Recipient.FirstName = row.Cells(COLUMN_FIRST_NAME).FormattedValue
                End If
                If Not IsDBNull(Recipient.LastName = row.Cells(COLUMN_LAST_NAME).FormattedValue) Then
                    Recipient.LastName = row.Cells(COLUMN_LAST_NAME).FormattedValue
                End If
                If Not String.IsNullOrEmpty(Recipient.EmailAddress) Then
                    Recipients.Add(Recipient)
                    RecipientRowIndexes.Add(RowIndex)
                End If
            End If
        Next

        If Recipients.Count = 0 Then
            Msg = MsgBoxAPI("No valid email addresses were found in the contacts list.", MsgBoxStyle.Information)
            GoTo PROC_ERR
        End If

        Subject = frmMain.txtEmailSubject.Text
        ' An empty subject is replaced by a single space.
        If Len(Subject) = 0 Then
            Subject = " "
        End If
        ' Priority and format come from settings, with normal priority and HTML as defaults. In
        ' HTML format the editor's document is sent with the contentEditable attribute removed; in
        ' text format its inner text is sent.
        Priority = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_PRIORITY, SETTING_MAIL_PRIORITY_NORMAL)
        MailFormat = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_FORMAT, SETTING_MAIL_FORMAT_HTML)
        If MailFormat = SETTING_MAIL_FORMAT_HTML Then
            Body = frmMain.txtEmailBody.DocumentHtml
            Body = Body.Replace(" contentEditable=true", "")
        Else
            Body = frmMain.txtEmailBody.InnerText
        End If

        objMessage.Subject = Subject
        objMessage.Body = Body


        ListBox = frmAttachments.lstAttachments
        AttachmentCount = ListBox.Items.Count
        Dim attachment As Attachment
        ' Each entry of the attachments list box becomes one Attachment with that entry as its
        ' file path.
        For i = 1 To AttachmentCount
            attachment = New Attachment
            attachment.FilePath = Support.GetItemString(ListBox, i - 1)
            Attachments.Add(attachment)
        Next

        objMessage.Attachments = Attachments

        Account.SMTPServer = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_SERVER, "")
        Account.UserName = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_USER, "")
        ' The stored password is decrypted for the current user; a value that does not decrypt is
        ' used as stored.
        Account.Password = UnprotectPassword(GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_PASSWORD, ""))
        Account.Sender = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SENDER, "")
        Account.Organization = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_ORGANIZATION, "")
        Account.From = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_FROM, "")
        Account.ReplyTo = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_REPLY_TO, "")

        ' The delay flag and counts pass through unchanged. SendMessages runs while this method
        ' waits, and MessageSent events reach MessageSentHandler through the WithEvents field
        ' during it; afterwards the manager is dropped.
        m_MailManager = New MailManager(objMessage, Recipients, Account, Priority, MailFormat, _
                              m_blnSendWithDelay, m_iNumMessagesPerDelay, m_iNumSecondsPerDelay)
        SetStatusBarText("Sending mail...")
        System.Windows.Forms.Application.DoEvents()
        ShowHourGlass()
        m_MailManager.SendMessages()
        m_MailManager = Nothing

' Also reached by falling through after sending. The error box appears only when Err is set, so a
' cancel or an empty list closes without one.
PROC_ERR:
        If Err.Number <> 0 Then Msg = MsgBoxAPI("An error occurred while trying to send mail " & vbCrLf & _
                      "Please report the following information to" & vbCrLf & _
                      "support@mailtool.example" & vbCrLf & vbCrLf & _
                      "Error Location: SendListMail" & vbCrLf & _
                      "Error Number: " & Err.Number & vbCrLf & _
                      "Description: " & Err.Description, MsgBoxStyle.Critical)
        frmSendMail.Update()
        System.Windows.Forms.Application.DoEvents()
        frmSendMail.Close()
        grdContacts.MultiSelect = True
    End Sub
    ''' <summary>
    ''' Returns everything up to and including the last directory separator, found by scanning from
    ''' the end of the string.
    ''' </summary>
    Function GetPath(ByRef sPath As String) As String
        Dim n As Short
        If sPath = "" Then
            GetPath = ""
        Else
            Do
                ' Example: for "/data/lists/a.txt" (17 characters), n counts up from 0 until
                ' position 17 - n holds the separator. That happens at n = 5, position 12, and
                ' Left$ returns the first 12 characters, "/data/lists/".
                If Mid$(sPath, Len(sPath) - n, 1) = IO.Path.DirectorySeparatorChar Then
                    GetPath = Left$(sPath, Len(sPath) - n)
                    Exit Function
                End If
                n = n + 1
            Loop
        End If
    End Function
    ''' <summary>
    ''' RowCount counts the main form grid's empty new row, so one is subtracted and an empty list
    ''' gives 0.
    ''' </summary>
    Function GetContactRowCount() As Integer
        GetContactRowCount = frmMain.grdContacts.RowCount - 1
    End Function

    ''' <summary>
    ''' Returns the part after the last separator, for example "a.txt" for "/data/lists/a.txt", by
    ''' cutting GetPath's result off the front.
    ''' </summary>
    Function GetFileName(ByRef sPath As String) As String
        Dim sThisPath As String
        If sPath = "" Then
            GetFileName = ""
        Else
            sThisPath = GetPath(sPath)
            GetFileName = Right$(sPath, Len(sPath) - Len(sThisPath))
        End If
    End Function
    Sub GoToWebSite(ByRef URL As String)
        ' Mono hands a URL to no browser, so on Unix the desktop's xdg-open is asked to open it.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", URL)
        Else
            System.Diagnostics.Process.Start(URL)
        End If

    End Sub
    ''' <summary>
    ''' Refresh repaints at once, so text set during long loops shows before control returns to the
    ''' message loop.
    ''' </summary>
    Sub SetStatusBarText(Text As String)
        frmMain.stbMain.Items(0).Text = Text
        frmMain.stbMain.Refresh()

    End Sub

    ''' <summary>
    ''' Shows the real contact count in singular or plural, for example "1 Contact" or "5 Contacts",
    ''' and clears the text for an empty list.
    ''' </summary>
    Sub ResetStatusBarText()
        Dim intCount As Integer
        intCount = GetContactRowCount()
        If intCount = 0 Then
            SetStatusBarText("")
        ElseIf intCount = 1 Then
            SetStatusBarText(intCount & " Contact")
        Else
            SetStatusBarText(intCount & " Contacts")
        End If
    End Sub

    Sub LockForm(ByRef OnOff As Boolean)

    End Sub
    Function IsEmailAddress(strAddress As String) As Boolean
        If String.IsNullOrEmpty(strAddress) Then
            Return False
        ElseIf InStr(strAddress, "@") > 0 And InStr(strAddress, ".") > 0 Then
            ' A valid email address must contain "@" and "."
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Walks the text one "@" at a time. From each "@" it reads characters backwards until a
    ''' delimiter or the start of the text, then forwards until a delimiter or the end, building
    ''' strValue, which is lower-cased and loses a trailing dot. The text is then cut to what
    ''' follows the stop point, and the loop repeats until no "@" remains.
    ''' </summary>
    Sub GetAddressesFromText(ByVal strText As String)
        Dim intIndex As Integer
        Dim intAtCharPos As Integer
        Dim intLength As Integer
        Dim strOneChar As String
        Dim strValue As String

        Do
            System.Windows.Forms.Application.DoEvents()
            intLength = Len(strText)
            If intLength > 0 Then
                intAtCharPos = InStr(strText, "@")
                If intAtCharPos = 0 Then Exit Do
            Else
                Exit Do
            End If
            For intIndex = 1 To intLength
                ' intIndex reaching the "@" position means the backward walk has hit the start of
                ' the text.
                If intIndex = intAtCharPos Then Exit For
                strOneChar = Mid$(strText, intAtCharPos - intIndex, 1)
                Select Case strOneChar
                    Case " ", ":", ";", "<", ">", vbCr, vbLf, "[", "]", "*", "|", "/", "{", "}", "(", ")", "%", "!", ",", "=", "'", "~", "`", Chr(34)
                        Exit For
                    Case "#", "!", "$", "%", "^", "&", "+", Chr(9), Chr(8), vbVerticalTab, vbFormFeed
                        Exit For
                    Case Else
                        strValue = strOneChar & strValue
                End Select
            Next

            If Len(strValue) <> 0 Then
                strValue = strValue & "@"
                For intAtCharPos = intAtCharPos + 1 To intLength
                    strOneChar = Mid$(strText, intAtCharPos, 1)
                    Select Case strOneChar
                        Case " ", ":", ";", "<", ">", vbCr, vbLf, "[", "]", "*", "|", "/", "{", "}", "(", ")", "%", "!", ",", "=", "'", "~", "`", Chr(34)
                            Exit For
                        Case "#", "!", "$", "%", "^", "&", "+", Chr(0), Chr(9), Chr(8), vbVerticalTab, vbFormFeed
                            Exit For
                    End Select
                    strValue = strValue & strOneChar
                Next
                Select Case strValue
                    Case "", "@", " ", InStr(strValue, "@@")
                    Case Else
                        strValue = LCase(Trim(strValue))
                        If Right(strValue, 1) = "." Then
                            strValue = Left(strValue, Len(strValue) - 1)
                        End If
                End Select
            End If
            strValue = ""
            ' When the forward For runs to the end, it leaves intAtCharPos past intLength, which
            ' ends the loop; otherwise the text after the delimiter is kept for the next pass.
            If intAtCharPos > intLength Then
                Exit Do
            End If
            strText = Right(strText, intLength - intAtCharPos)
            intAtCharPos = 0
        Loop
    End Sub

    ''' <summary>
    ''' Settings are stored as text, and the Integer return converts them. Callers treat any
    ''' non-zero value as on, and 0 is the default.
    ''' </summary>
    Function GetAlwaysAddSignatureSetting() As Integer
        Return GetSetting(AppName, REGFOLDER_SETTINGS, "AlwaysAddSignature", 0)
    End Function
    Function GetLoadDuplicatesSetting() As Integer
        Return GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_DUPLICATES, 0)
    End Function
    ''' <summary>
    ''' The SMTP password is stored encrypted for the current user (DPAPI), never as plain text.
    ''' A value that does not decrypt, such as an empty one or one saved as plain text earlier, is
    ''' read as it is.
    ''' </summary>
    Function ProtectPassword(ByVal Password As String) As String
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(Password), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function
    Function UnprotectPassword(ByVal StoredPassword As String) As String
        Try
            ' Reverses ProtectPassword step by step: Base64 text to bytes, decryption for the
            ' current user, then UTF-8 decoding.
            Return System.Text.Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(StoredPassword), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return StoredPassword
        End Try
    End Function
    Sub DeleteUserKey()
        ' Deletes the "Right" value of the "Dialogs" section under a fixed application name rather
        ' than AppName.
        DeleteSetting("CysaNo", "Dialogs", "Right")
    End Sub
End Module
