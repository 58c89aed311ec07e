' Runs the main window's menus, toolbar buttons, shortcut keys and lifecycle events for a contact
' list and an HTML email message. Most edit handlers choose their action by the focused control:
' the contacts grid gets list operations (copy, cut, paste, delete), and the message body and
' plain text boxes use their own editing calls. Handlers share the flags m_blnListDirty and
' m_blnListLoaded. The New, Open, recent-file and closing paths ask to save an unsaved list first,
' and all but New also stop when the save dialog is cancelled, which they learn from
' m_blnFileDialogCancelled. Load restores the window bounds saved in twips, Closed writes them
' back, and a page handler prints the contact text over as many pages as it needs.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports ADODB

Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns one shared form, creating it on first use and again whenever the held instance has
	''' been disposed. m_InitializingDefInstance is raised only while the constructor runs. The
	''' setter replaces the held instance without disposing the old one.
	''' </summary>
	Public Shared Property DefInstance() As frmMain
		Get
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmMain()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmMain)
			m_vb6FormDefInstance = Value
		End Set
	End Property

#Region "Printing Contact List"
	
	''' <summary>
	''' Called once per printed page. The static intPrintPointLast keeps, between calls, how many
	''' characters of the contact text earlier pages consumed, so each page resumes where the last
	''' one stopped.
	''' </summary>
	Private Sub m_PrinterDocumentAddresses_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles m_PrinterDocumentAddresses.PrintPage
		
		' This event handler fires once for each page
		' of the contact list being printed.
		' The text printed is ProgramCode.ContactListText.
		
		Static intPrintPointLast As Integer
		
		' Set font
		Dim FontString As String
		Dim AFontSizeString As String
		Dim AFont As System.Drawing.Font
        ' Font name and size are reread from settings on every page, and the Font built from them
        ' is disposed at the end of the same call. CSng fails on a size string that is not
        ' numeric.
        FontString = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_FONT_ADDRESSES, SETTING_FONT_DEFAULT)
		AFontSizeString = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_FONT_ADDRESSES_SIZE, SETTING_FONT_DEFAULT_SIZE)
		AFont = New System.Drawing.Font(FontString, CSng(AFontSizeString))
		
		' Setup variables needed for page layout
		' Lines per page
		Dim intLinesPerPage As Integer
		
		' Physical height and width of page after margins
		Dim intPageHeight As Integer
		Dim intPageWidth As Integer
        ' Top and left margin within page
        Dim intUsableLeftMarginWidth As Integer
        Dim intUsableTopMarginHeight As Integer
		Dim intTemp As Integer
		
		' What you will program to change for initial print margins
		With m_PrinterDocumentAddresses.DefaultPageSettings
			' PaperSize and Margins are in hundredths of an inch. For example, 850 x 1100 paper
			' with 100 on every margin leaves a printable width of 650 and a height of 900.
			intPageHeight = .PaperSize.Height - .Margins.Top - .Margins.Bottom
			intPageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
			intUsableLeftMarginWidth = .Margins.Left
			intUsableTopMarginHeight = .Margins.Top
		End With
		
		' Set up correct printing for landscape if necessary
		If m_PrinterDocumentAddresses.DefaultPageSettings.Landscape Then
			' In landscape the printable height and width trade places. The margins used for the
			' origin are not swapped.
			intTemp = intPageHeight
			intPageHeight = intPageWidth
			intPageWidth = intTemp
		End If
		
		' How many lines to a page
		intLinesPerPage = CInt(intPageHeight / AFont.Height)
		
		' Printing area of the page, in points (hundredths of an inch x 0.72), because Mono
		' measures text in points whatever the page unit is:
		' left, top, width, height
		e.Graphics.PageUnit = System.Drawing.GraphicsUnit.Point
		' Each hundredth of an inch is multiplied by 0.72 to give points, to match PageUnit. With
		' a 100 left margin and a 650 width from the example above, the rectangle starts at x = 72
		' and is 468 points wide.
		Dim PageRectangle As New System.Drawing.RectangleF(CSng(intUsableLeftMarginWidth * 0.72), CSng(intUsableTopMarginHeight * 0.72), CSng(intPageWidth * 0.72), CSng(intPageHeight * 0.72))
		' LineLimit keeps only whole lines in the rectangle. MeasureString's character count then
		' matches what DrawString actually shows, so no partly drawn line is counted as printed.
		Dim PageStringFormat As New System.Drawing.StringFormat(System.Drawing.StringFormatFlags.LineLimit)
		
		' Characters and lines that fit on this page
		Dim intCharsFitted As Integer, intLinesFitted As Integer
		
		' Measure what fits on this page, starting after
		' the last character printed on the previous page
        e.Graphics.MeasureString(Mid(ProgramCode.ContactListText, 1 + intPrintPointLast), AFont, PageRectangle.Size, PageStringFormat, intCharsFitted, intLinesFitted)
		
        ' Print the text
        e.Graphics.DrawString(Mid(ProgramCode.ContactListText, 1 + intPrintPointLast), AFont, Brushes.Black, PageRectangle, PageStringFormat)
		
		' Mid is 1-based, so the next page starts at 1 + intPrintPointLast. For example, with 5000
		' characters where page one fits 3000, the pointer becomes 3000 and a second page follows.
		' If that page fits the remaining 2000, the pointer reaches 5000 and printing ends.
		intPrintPointLast = intPrintPointLast + intCharsFitted
		AFont.Dispose()
		PageStringFormat.Dispose()
		If intPrintPointLast < ProgramCode.ContactListText.Length Then
			e.HasMorePages = True
			
		Else
			e.HasMorePages = False
			' Resetting the static pointer makes the next print job start from the first character
			' again, instead of continuing past the end.
			intPrintPointLast = 0
		End If
		
	End Sub
	
#End Region
	
	''' <summary>
	''' Switches every Edit-menu item on or off together. ConfigureShortcutMenu then corrects single
	''' items.
	''' </summary>
	Private Sub SetEditMenuEnabled(ByVal Enable As Boolean)
		mnuCut.Enabled = Enable
		mnuCopy.Enabled = Enable
		mnuDelete.Enabled = Enable
		mnuPaste.Enabled = Enable
		mnuFind.Enabled = Enable
		mnuRemoveDuplicates.Enabled = Enable
		mnuClearList.Enabled = Enable
		mnuSelectAll.Enabled = Enable
	End Sub
	
	''' <summary>
	''' Sets the Edit menu state in three passes, each able to override the one before. First
	''' everything is enabled. Then, if a grid has focus, everything follows whether there are
	''' contacts. Then the items that need contacts follow the row count. Paste is decided last.
	''' </summary>
	Private Sub ConfigureShortcutMenu()
		
		SetEditMenuEnabled(True)
		
		If TypeOf ActiveControl Is System.Windows.Forms.DataGridView Then
            ' The grid is treated as empty when it has a single row; other handlers report "no
            ' contacts" in that case. So more than one row is needed to enable the edit items.
            If grdContacts.RowCount > 1 Then
				SetEditMenuEnabled(True)
			Else
				SetEditMenuEnabled(False)
			End If
		End If
		
        ' This applies whatever control has focus, so Find, Clear List and Remove Duplicates are
        ' unavailable on an empty list even when a text box is active.
        If grdContacts.RowCount = 1 Then
			mnuFind.Enabled = False
			mnuClearList.Enabled = False
			mnuRemoveDuplicates.Enabled = False
		Else
			mnuFind.Enabled = True
			mnuRemoveDuplicates.Enabled = True
			mnuClearList.Enabled = True
		End If
        ' Checked last so Paste follows the clipboard alone, overriding the earlier settings. It
        ' is enabled only when text is on the clipboard. ContainsText also answers an empty
        ' clipboard, which gives no data object on Mono.
        If Clipboard.ContainsText(TextDataFormat.Text) Then
			mnuPaste.Enabled = True
		Else
			mnuPaste.Enabled = False
		End If
		
	End Sub

    ''' <summary>
    ''' Form-level key handler. Ctrl+C, Ctrl+X and Ctrl+V are passed to the menu handlers only while
    ''' a grid has focus. Escape works whatever control has focus.
    ''' </summary>
    Private Sub frmMain_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
		
		Select Case eventArgs.KeyCode
			Case System.Windows.Forms.Keys.Delete
			Case System.Windows.Forms.Keys.C
				If eventArgs.Control Then
					If TypeOf ActiveControl Is System.Windows.Forms.DataGridView Then
						mnuCopy_Click(mnuCopy, New System.EventArgs())
					End If
				End If
			Case System.Windows.Forms.Keys.X
				If eventArgs.Control Then
					If TypeOf ActiveControl Is System.Windows.Forms.DataGridView Then
						mnuCut_Click(mnuCut, New System.EventArgs())
					End If
				End If
			Case System.Windows.Forms.Keys.V
				If eventArgs.Control Then
					If TypeOf ActiveControl Is System.Windows.Forms.DataGridView Then
						mnuPaste_Click(mnuPaste, New System.EventArgs())
					End If
				End If
			Case System.Windows.Forms.Keys.A
				If eventArgs.Control Then
					' Ctrl+A is routed by control name, so renaming txtEmailSubject,
					' txtFindAddress or grdContacts stops these branches from matching.
					If ActiveControl.Name = "txtEmailSubject" OrElse ActiveControl.Name = "txtFindAddress" Then
						CType(ActiveControl, System.Windows.Forms.TextBox).SelectAll()
					ElseIf ActiveControl.Name = "grdContacts" Then 
						mnuSelectAll_Click(mnuSelectAll, New System.EventArgs())
					End If
				End If
			Case System.Windows.Forms.Keys.Escape
				' Both cancellation flags are raised together, so one Escape reaches whichever
				' long operation is running.
				CancelImport = True
				CancelRemoveRequest = True
		End Select
		
	End Sub
	
	Private Sub grdContacts_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		
		
		' Clearing the current cell when focus leaves means no cell in the grid stays current.
		grdContacts.CurrentCell = Nothing
		
	End Sub
	
	Public Sub mnuDeleteAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDeleteAddress.Click
		
		' Deletion runs only when the grid itself has focus. The status bar is reset in either
		' case.
		If ActiveControl Is grdContacts Then
			ShowHourGlass(True)
			DeleteSelectedContacts()
			ShowHourGlass(False)
		End If
		
		ResetStatusBarText()
		
	End Sub
	
    ''' <summary>
    ''' Runs on hover as well as click, so the item states are current before the Edit menu opens.
    ''' </summary>
    Public Sub mnuEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuEdit.MouseHover, mnuEdit.Click
		ConfigureShortcutMenu()
	End Sub
	
    Public Sub mnuFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFile.MouseHover, mnuFile.Click
		' Print List needs at least one contact (more than the single row of an empty grid). Print
		' Message needs a non-empty body, measured on the body's InnerText.
		If grdContacts.RowCount = 1 Then
			mnuPrint.Enabled = False
		Else
			mnuPrint.Enabled = True
		End If
		
		If Len(txtEmailBody.InnerText) = 0 Then
			mnuPrintMessage.Enabled = False
		Else
			mnuPrintMessage.Enabled = True
		End If
		
	End Sub
	
    Public Sub mnuGoFAQ_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoFAQ.Click
		
		GoToWebSite("http://www.vendor.example/faq.htm")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuGoFeedback_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoFeedback.Click
		
		GoToWebSite("http://www.vendor.example/feedback.htm")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuGoHomePage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoHomePage.Click
		
		GoToWebSite("http://www.vendor.example/")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuGoSupport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoSupport.Click
		
		GoToWebSite("http://www.vendor.example/support.htm")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuGoToOrder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoToOrder.Click
		
		GoToWebSite("http://www.vendor.example/order.htm")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuGoToWhatsNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuGoToWhatsNew.Click
		
		GoToWebSite("http://www.vendor.example/whatsnew.htm")
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuHelpSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpSearch.Click
		
		' Mono's help index call does nothing, so on Unix the help file itself is opened.
		If Environment.OSVersion.Platform = PlatformID.Unix Then
			System.Windows.Forms.Help.ShowHelp(Me, HELP_FILE_NAME)
		Else
			System.Windows.Forms.Help.ShowHelpIndex(Me, HELP_FILE_NAME)
		End If
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuRemoveDuplicates_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRemoveDuplicates.Click, mnuRemoveDuplicatesShortcut.Click
        ' A single contact (two rows) cannot have a duplicate and an empty grid (one row) has
        ' none, so only three or more rows start the removal. With zero rows no branch runs, and
        ' the hourglass and status bar are still reset.
        If grdContacts.RowCount > 2 Then
            ShowHourGlass(True)
            RemoveDuplicates()
        ElseIf grdContacts.RowCount = 2 Then
            Msg = MsgBoxAPI("There are no duplicate addresses.", MsgBoxStyle.Information)
        ElseIf grdContacts.RowCount = 1 Then
            Msg = MsgBoxAPI("There are no contacts loaded.", MsgBoxStyle.Information)
        End If
        ' Runs after every branch, so the hourglass turned on for RemoveDuplicates is always
        ' turned off again.
        ShowHourGlass(False)
        ResetStatusBarText()
    End Sub
	
    Public Sub mnuSignature_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSignature.Click, ToolStripButton6.Click
		
		' Insert signature text
		' ---------------------
		
		InsertSignature()
		
	End Sub
	
    Public Sub mnuTools_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuTools.MouseHover, mnuTools.Click
		
		' Enable/disable the DeleteAddress menu item depending
		' on whether addresses are selected.
		' ------------------------------------------------------
		If grdContacts.SelectedCells.Count = 0 Then
			mnuDeleteAddress.Enabled = False
		Else
			mnuDeleteAddress.Enabled = True
		End If
		
	End Sub
	
    Public Sub mnuView_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuView.MouseHover, mnuView.Click
        ' Unlike the other menus, this check uses more than zero rows, so Filter and Show Only
        ' stay enabled on an empty grid that still has its single row.
        If grdContacts.RowCount > 0 Then
            mnuFilter.Enabled = True
            mnuShowOnly.Enabled = True
        Else
            mnuFilter.Enabled = False
            mnuShowOnly.Enabled = False
        End If
    End Sub
	
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The grid reference is handed to ProgramCode before the data source, the grid layout and
        ' MAIN run, so code there that uses ProgramCode.grdContacts finds it already set.
        ProgramCode.grdContacts = grdContacts
        ConfigureDataSource()
        ConfigureDataGrid()
        MAIN()

        If Registered Then
            Me.Text = AppTitle
            mnuRegSeparator.Visible = False
            mnuRegister.Visible = False
        Else
            Me.Text = AppTitle & " (unregistered)"
        End If


        ' Recently used files (up to 4)
        UpdateLastFilesUsedMenu()

        ' Form Positioning
        ' ----------------
        ' (saved coordinates are in twips)

        Dim WindowState As String = GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN, "0")

        ' The saved state is compared with CStr of the enum, which is the same string form the
        ' Closed handler writes. A maximized window skips restoring the panel width and the
        ' bounds.
        Select Case WindowState

            Case CStr(FormWindowState.Maximized)
                Me.WindowState = FormWindowState.Maximized

            Case Else
                ' Set the width of the contacts panel
                Me.pnlContacts.Width = CInt(CSng(GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_LIST_WIDTH, "260")))

                ' These values are twips, assigned from strings to Integer under Option Strict
                ' Off. A value that is not numeric raises a conversion error here.
                Dim Left As Integer = GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_LEFT, "0")
                Dim Top As Integer = GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_TOP, "0")
                Dim Width As Integer = GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_WIDTH, "0")
                Dim Height As Integer = GetSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_HEIGHT, "0")

                If Width > 0 Then

                    ' Make sure width exceeds grid width by at
                    ' least 60 pixels.
                    If (Width / VB6.TwipsPerPixelX()) <= Me.grdContacts.Width + 60 Then
                        ' Keeps the window at least 60 pixels wider than the grid, worked in
                        ' pixels and stored back as twips. For example, at 15 twips per pixel, a
                        ' saved 4500 twips is 300 pixels. With a 260-pixel grid the minimum is
                        ' 320, so Width becomes 4800 twips.
                        Width = (Me.grdContacts.Width + 60) * VB6.TwipsPerPixelX()
                    End If

                    ' Converts the saved twips back to pixels. A saved width of zero means no
                    ' bounds were stored, and the form is centred instead.
                    Me.SetBounds(VB6.TwipsToPixelsX(Left), VB6.TwipsToPixelsY(Top), VB6.TwipsToPixelsX(Width), VB6.TwipsToPixelsY(Height))
                Else
                    ' If bounds not saved in registry,
                    ' center the form
                    CenterToScreen()
                End If

        End Select

        SetFileAttachmentDisplay()
        ' A setting value of 1 turns on adding the signature at startup.
        If GetAlwaysAddSignatureSetting() = 1 Then InsertSignature()

        ' The list and message flags are cleared after the startup signature is inserted, so the
        ' window opens with nothing marked as changed or loaded.
        m_blnListDirty = False
        m_blnListLoaded = False
        m_blnMessageDirty = False
        m_blnMessageLoaded = False

        ' Set startup flag
        Me.TopLevel = True
        ' Set last, after the layout and signature steps are done.
        AppLoaded = True

    End Sub

    ''' <summary>
    ''' Asks to save a changed list before closing. Yes saves, No closes without saving, and Cancel
    ''' keeps the window open.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        SetStatusBarText("")

        If m_blnListDirty Then
            Globals.Confirmation = MsgBoxAPI(MSG_SAVE_CONTACT_CHANGES, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, vbNullString)
            If Globals.Confirmation = MsgBoxResult.Yes Then
                mnuSave_Click(mnuSave, New System.EventArgs())

                ' A save dialog cancelled during the Yes branch also cancels the close. The flag
                ' is cleared so it does not carry into a later save.
                If m_blnFileDialogCancelled Then
                    eventArgs.Cancel = True
                    m_blnFileDialogCancelled = False
                    ResetStatusBarText()
                End If
            ElseIf Globals.Confirmation = MsgBoxResult.Cancel Then
                eventArgs.Cancel = True
                ResetStatusBarText()
            End If
        End If
    End Sub

    Private Sub frmMain_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

        Dim Left, Top, Width, Height As Single

        ' Only a maximized or normal window writes settings. A minimized window saves nothing, so
        ' the values from the previous session are kept.
        Select Case WindowState

            Case FormWindowState.Maximized
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN, CStr(System.Windows.Forms.FormWindowState.Maximized))

            Case FormWindowState.Normal
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN, CStr(System.Windows.Forms.FormWindowState.Normal))

                ' Position and size are stored in twips, matching what Load converts back to
                ' pixels.
                Left = VB6.PixelsToTwipsX(Me.Left)
                Top = VB6.PixelsToTwipsY(Me.Top)
                Height = VB6.PixelsToTwipsY(Me.Height)
                Width = VB6.PixelsToTwipsX(Me.Width)

                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_LEFT, CStr(Left))
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_TOP, CStr(Top))
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_HEIGHT, CStr(Height))
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_MAIN_WIDTH, CStr(Width))

                ' List width
                Width = pnlContacts.Width
                SaveSetting(AppName, REGFOLDER_DIALOGS, REGKEY_DIALOGS_LIST_WIDTH, CStr(Width))

        End Select

        ' A saved last path whose first letter is A or B, in either case, is cleared together with
        ' its file name. The next session then does not start with that path.
        If UCase(VB.Left(GetSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, ""), 1)) = "A" Then
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, "")
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_FILENAME, "")
        ElseIf UCase(VB.Left(GetSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, ""), 1)) = "B" Then
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, "")
            SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_FILENAME, "")
        End If

        SetStatusBarText("Closing mail session...")
        ShowHourGlass(True)
        ' End stops the whole process right after disposal, so no later code in the application
        ' runs after the main window closes.
        Me.Dispose()
        End
    End Sub
	
	Private Sub lblFindAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblFindAddress.Click
		txtFindAddress.Focus()
	End Sub
	
	Private Sub lblEmailSubject_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblEmailSubject.Click
		txtEmailSubject.Focus()
	End Sub
	
    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
		
		' Display the About CysaNo dialog box.
		' ------------------------------------------------------
		SetStatusBarText("")
		frmAbout.ShowDialog(Me)
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuAddAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAddAddress.Click, ToolStripButton3.Click
		
		' Display the AddAddress dialog box.
		' ------------------------------------------------------
		
		SetStatusBarText("Enter new contact information.")
		
		' Prefills the new contact's address with whatever is currently typed in the find box.
		frmAddContact.txtAddress.Text = txtFindAddress.Text
		
		' Show the dialog
		frmAddContact.ShowDialog()
		
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuClearList_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClearList.Click
		
		' Erase all contacts in the grid
		' ------------------------------------------------------
		
		SetStatusBarText("")
        ' Rows are removed from the underlying table, not the grid, and the list is marked changed
        ' so the unsaved-changes prompts appear.
        ContactsDataTable.Rows.Clear()
		ResetStatusBarText()
		m_blnListDirty = True
		
	End Sub
	
    Public Sub mnuCopy_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCopy.Click, CopyToolStripButton.Click

        ' The grid, the HTML body and a text box each copy differently.
        If ActiveControl Is grdContacts Then

            ' Only process if something is
            ' selected.
            ' ----------------------------------------------------
            If grdContacts.SelectedCells.Count > 0 Then
                ShowHourGlass(True)
                CopySelectedContacts()
            End If
            ' Focus goes back to the grid so later Ctrl shortcuts, which KeyDown passes on only
            ' while a grid has focus, keep acting on the list.
            grdContacts.Focus()

        ElseIf ActiveControl Is txtEmailBody Then
            txtEmailBody.TextCopy()
        ElseIf TypeOf ActiveControl Is System.Windows.Forms.TextBox Then
            CType(ActiveControl, System.Windows.Forms.TextBox).Copy()
        End If

        ' Runs after every branch, so the hourglass is turned off even when nothing was copied.
        ShowHourGlass(False)
        ResetStatusBarText()

    End Sub
	
    Public Sub mnuCut_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCut.Click, CutToolStripButton.Click

        If ActiveControl Is grdContacts Then
            ' Only process if something is selected.
            ' -----------------------------------------------------
            If grdContacts.SelectedCells.Count > 0 Then
                ShowHourGlass(True)
                SetStatusBarText("Cutting selected contacts...")

                CutSelectedContacts()
                ' The list is marked changed only when something was actually cut from the grid.
                m_blnListDirty = True

            End If
            grdContacts.Focus()

        ElseIf ActiveControl Is txtEmailBody Then
            txtEmailBody.TextCut()
        ElseIf TypeOf ActiveControl Is System.Windows.Forms.TextBox Then
            CType(ActiveControl, System.Windows.Forms.TextBox).Cut()
        End If

        ShowHourGlass(False)
        ResetStatusBarText()
    End Sub
	
    Public Sub mnuDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuDelete.Click, ToolStripButton4.Click
        '
        ' Process similar to Cut, but no copy to clipboard.
        ' -----------------------------------------------------

        If ActiveControl Is grdContacts Then

            ShowHourGlass(True)

            DeleteSelectedContacts()
            grdContacts.Focus()

            m_blnListDirty = True

        ElseIf TypeOf ActiveControl Is System.Windows.Forms.TextBox Then

            ' Plain text boxes are checked before the HTML editor type. Deleting sets the selected
            ' text to an empty string.
            DeleteSelectedText(ActiveControl)

        ElseIf TypeOf ActiveControl Is Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl Then
            ' The branch is taken for any focused control of the HTML editor type, but the delete
            ' always acts on txtEmailBody.
            txtEmailBody.TextDelete()
        End If

        ShowHourGlass(False)
        ResetStatusBarText()

    End Sub
	
	Private Sub DeleteSelectedText(ByVal ThisTextBox As System.Windows.Forms.TextBox)
		ThisTextBox.SelectedText = ""
	End Sub
	Private Sub DeleteSelectedRichText(ByVal ThisRichTextBox As System.Windows.Forms.RichTextBox)
		ThisRichTextBox.SelectedText = ""
	End Sub
	
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Close()
    End Sub
	
    Public Sub mnuFilter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilter.Click, ToolStripButton1.Click

        ' Needs at least one contact. Otherwise the user is offered the Open command. The list is
        ' marked changed after the dialog returns, whatever was done in it.
        If grdContacts.RowCount > 1 Then
            frmFilter.ShowDialog()
            m_blnListDirty = True
        Else
            Msg = MsgBoxAPI("No contacts are loaded." & vbCrLf & vbCrLf & "Would you like to open a contact list now?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Msg = MsgBoxResult.Yes Then
                mnuOpen_Click(mnuOpen, New System.EventArgs())
            End If
        End If

        ResetStatusBarText()

    End Sub
	
    Public Sub mnuFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFind.Click, ToolStripButton2.Click

        If Me.grdContacts.RowCount > 1 Then
            ' Any existing find window is closed before the modal dialog opens.
            frmFind.Close()
            frmFind.ShowDialog()
            m_blnListDirty = True
        Else
            Msg = MsgBoxAPI("No email addresses are loaded." & vbCrLf & vbCrLf & "Would you like to open a contact list now?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Msg = MsgBoxResult.Yes Then
                mnuOpen_Click(mnuOpen, New System.EventArgs())
            End If
        End If

        ResetStatusBarText()

    End Sub
	
    Public Sub mnuHelpContents_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpContents.Click, tssbHelp.ButtonClick, tbbHelp.Click
		
		System.Windows.Forms.Help.ShowHelp(Me, HELP_FILE_NAME)
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuInsertAttachment_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles picFileAttachments.Click, mnuInsertAttachment.Click, ToolStripButton5.Click

        frmAttachments.ShowDialog()
        SetFileAttachmentDisplay()
        ResetStatusBarText()

    End Sub
	
	''' <summary>
	''' The attachment icon is shown only while the attachments dialog's list has entries. It is
	''' called after that dialog closes and at startup.
	''' </summary>
	Private Sub SetFileAttachmentDisplay()
        If frmAttachments.lstAttachments.Items.Count > 0 Then
            picFileAttachments.Visible = True
        Else
            picFileAttachments.Visible = False
        End If
    End Sub
	
    ''' <summary>
    ''' Opens one of the four recent-file entries. The file path comes from the clicked item's own
    ''' text.
    ''' </summary>
    Public Sub mnuLastFileUsed_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLastFileUsed_0.Click, mnuLastFileUsed_1.Click, mnuLastFileUsed_2.Click, mnuLastFileUsed_3.Click

        On Error GoTo errTrap

        ' Get selected file
        ' -----------------
        Dim LastFile As System.Windows.Forms.ToolStripMenuItem = CType(eventSender, System.Windows.Forms.ToolStripMenuItem)
        Dim SelectedFile As String = LastFile.Text

        ' Strip the mnemonic from the text
        ' --------------------------------
        SelectedFile = Microsoft.VisualBasic.Right(SelectedFile, Len(SelectedFile) - 3)

        If m_blnListDirty Then
            Confirmation = MsgBoxAPI(MSG_SAVE_CONTACT_CHANGES, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Confirmation = MsgBoxResult.Yes Then
                mnuSave_Click(mnuSave, New System.EventArgs())
                ' A cancelled save dialog abandons the open, so the unsaved list is not replaced.
                If m_blnFileDialogCancelled Then
                    m_blnFileDialogCancelled = False
                    ResetStatusBarText()
                    Exit Sub
                End If
            ElseIf Confirmation = MsgBoxResult.Cancel Then
                ResetStatusBarText()
                Exit Sub
            End If
        End If

        ' Open the list
        ' -------------
        OpenList(SelectedFile)
        ResetStatusBarText()
        Exit Sub

' Every error in this handler, including any raised inside the save or OpenList, ends up reported
' as a file that cannot be found.
errTrap:
        ResetStatusBarText()
        Msg = MsgBoxAPI("Cannot find " & SelectedFile, MsgBoxStyle.Critical)
    End Sub
	
    Public Sub mnuNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuNew.Click, NewToolStripButton.Click

        If m_blnListDirty Then
            Confirmation = MsgBoxAPI(MSG_SAVE_CONTACT_CHANGES, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Confirmation = MsgBoxResult.Yes Then
                mnuSave_Click(mnuSave, New System.EventArgs())
            ElseIf Confirmation = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Clear the list
        ' --------------
        Me.grdContacts.DataSource = Nothing
        ContactsDataTable.Clear()
        ConfigureDataSource()
        ConfigureDataGrid()
        txtFindAddress.Text = ""
        ' Clearing the stored last path and file name means a later save of the new list has no
        ' file to reuse.
        SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_PATH, "")
        SaveSetting(AppName, REGFOLDER_FILES, REGKEY_FILES_LAST_FILENAME, "")

        If Registered Then
            Me.Text = AppTitle
        Else
            Me.Text = AppTitle & " (unregistered)"
        End If

        ' The new empty list counts as unchanged and not loaded, so the next Save goes to Save As.
        m_blnListDirty = False
        m_blnListLoaded = False
		
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click, OpenToolStripButton.Click, CreateFromATextFileToolStripMenuItem.Click, CreateFromATextFileToolStripMenuItem1.Click

        ' Every error in this handler, including one raised in the save or in OpenList, shows
        ' "File not found.".
        On Error GoTo errTrap
        If m_blnListDirty Then
            Confirmation = MsgBoxAPI("Save contact information?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, vbNullString)
            If Confirmation = MsgBoxResult.Yes Then
                mnuSave_Click(mnuSave, New System.EventArgs())
                If m_blnFileDialogCancelled Then
                    m_blnFileDialogCancelled = False
                    Exit Sub
                End If
            ElseIf Confirmation = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        OpenList()
        Exit Sub

errTrap:
        Msg = MsgBoxAPI("File not found.", MsgBoxStyle.Critical, vbNullString)
    End Sub
	
    Public Sub mnuPaste_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPaste.Click, PasteToolStripButton.Click, mnuContactPasteShortcut.Click

        If ActiveControl Is grdContacts Then
            ShowHourGlass(True)
            PasteContacts()
            grdContacts.Focus()
            ' Any paste into the grid marks the list changed, even if nothing was on the
            ' clipboard.
            m_blnListDirty = True

        ElseIf ActiveControl Is txtEmailBody Then
            txtEmailBody.TextPaste()
        ElseIf TypeOf ActiveControl Is System.Windows.Forms.TextBox Then
            CType(ActiveControl, System.Windows.Forms.TextBox).Paste()
        End If

        ShowHourGlass(False)
        ResetStatusBarText()

    End Sub
	
    Public Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click, PrintToolStripButton.Click

        PrintList()
        ResetStatusBarText()

    End Sub
	
    Public Sub mnuPrintMessage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrintMessage.Click

        PrintMessage()
        ResetStatusBarText()

    End Sub
	
    Public Sub mnuRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRegister.Click
		
		SetStatusBarText("Thanks for registering!")
		frmRegister.ShowDialog(Me)
		' The register menu item and its separator are hidden only when the dialog leaves the
		' program registered.
		If Registered Then
			mnuRegSeparator.Visible = False
			mnuRegister.Visible = False
		End If
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSave.Click, SaveToolStripButton.Click
		
		' A list that was loaded is saved to its own file. Otherwise Save As asks for a name.
		If m_blnListLoaded Then
			SaveList()
		Else
			SaveListAs()
		End If
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
		
		Call SaveListAs()
		ResetStatusBarText()
		
	End Sub
	
    Public Sub mnuSaveMessage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveMessage.Click
		
		
		' Works like list saving, but uses the message's own loaded flag.
		If m_blnMessageLoaded Then
			Call SaveMessage()
		Else
			Call SaveMessageAs()
		End If
		ResetStatusBarText()
	End Sub
	
    Public Sub mnuShowOnly_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuShowOnly.Click, ToolStripButton8.Click
        ' Needs at least one contact. The find box is cleared before the dialog opens, and the
        ' list is marked changed after it returns.
        If Me.grdContacts.RowCount > 1 Then
            Me.txtFindAddress.Text = ""
            frmSearch.ShowDialog()
            m_blnListDirty = True
        Else
            Msg = MsgBoxAPI("No contacts are loaded." & vbCrLf & vbCrLf & "Would you like to open a contact list now?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            If Msg = MsgBoxResult.Yes Then
                mnuOpen_Click(mnuOpen, New System.EventArgs())
            End If
        End If
        ResetStatusBarText()
    End Sub

End Class
