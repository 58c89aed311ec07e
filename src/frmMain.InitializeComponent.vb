#Region "Imports"
Imports Microsoft.Office.Interop
Imports CysaNo.Registration
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Deployment.Application
Imports System.IO

#End Region 'Imports

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.tlbMain = New System.Windows.Forms.ToolStrip()
        Me.tbbSendMail = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuImportOutlookAddressBookShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportOutlookContactsShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportOutlookMessagesShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddOutlookDistributionListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateOutlookDistributionListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tssbHelp = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuExtractEmailAddressesShortcut = New System.Windows.Forms.ToolStripDropDownButton()
        Me.mnuExtractFromWebPageShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractFromFileShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractFromClipboardShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripSplitButton()
        Me.CreateFromATextFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateFromOutlookMessagesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessRemoveRequestsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.tbbHelp = New System.Windows.Forms.ToolStripButton()
        Me.mnuImportOutlookContacts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportOutlookAddressBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportOutlookMessages = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSend = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuSeparator0_0 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuNewMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveMessageAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintMessage = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuSeparator_1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuLastFileUsed_0 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFileUsed_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFileUsed_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLastFileUsed_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFind = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemoveDuplicates = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowOnly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsertAttachment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSignature = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMergeFirstName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMergeLastName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMergeFullName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMergeEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImportEmailAddress = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddOutlookDistributionListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateOutlookDistributionListToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractEmailAddresses = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractFromWebPage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractFromFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExtractFromClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateFromATextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateFromOutlookMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProcessRemoveRequestsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpContents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPSAWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoHomePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoToOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSep10 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuGoFAQ = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoFeedback = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGoToWhatsNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.stbMain = New System.Windows.Forms.StatusStrip()
        Me.statusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.pnlEmailSubject = New System.Windows.Forms.Panel()
        Me.txtEmailSubject = New System.Windows.Forms.TextBox()
        Me.lblEmailSubject = New System.Windows.Forms.Label()
        Me.pnlEmailBodyHeader = New System.Windows.Forms.Panel()
        Me.picFileAttachments = New System.Windows.Forms.PictureBox()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.pnlEmailBody = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtEmailBody = New Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl()
        Me.mnuSeparator = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me.imlMain = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.splMain = New System.Windows.Forms.Splitter()
        Me.mnuSeparator0 = New Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray(Me.components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.txtFindAddress = New System.Windows.Forms.TextBox()
        Me.pnlContactsGrid = New System.Windows.Forms.Panel()
        Me.grdContacts = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EmailColumnHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FirstNameColumnHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LastNameColumnHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mnuContactsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuContactCutShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContactCopyShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContactPasteShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuContactDeleteShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectAllShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRemoveDuplicatesShortcut = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlContactsHeader = New System.Windows.Forms.Panel()
        Me.pnlContactsFind = New System.Windows.Forms.Panel()
        Me.lblFindAddress = New System.Windows.Forms.Label()
        Me.lblContactsHeader = New System.Windows.Forms.Label()
        Me.pnlContacts = New System.Windows.Forms.Panel()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tlbMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.stbMain.SuspendLayout()
        Me.pnlEmailSubject.SuspendLayout()
        Me.pnlEmailBodyHeader.SuspendLayout()
        CType(Me.picFileAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEmailBody.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.mnuSeparator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMessage.SuspendLayout()
        CType(Me.mnuSeparator0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlContactsGrid.SuspendLayout()
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuContactsContextMenu.SuspendLayout()
        Me.pnlContactsHeader.SuspendLayout()
        Me.pnlContactsFind.SuspendLayout()
        Me.pnlContacts.SuspendLayout()
        Me.SuspendLayout()
        '
        'toolStripSeparator4
        '
        Me.toolStripSeparator4.Name = "toolStripSeparator4"
        Me.toolStripSeparator4.Size = New System.Drawing.Size(147, 6)
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.V Or System.Windows.Forms.Keys.Control
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CustomizeToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.CustomizeToolStripMenuItem.Text = "&Customize"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        Me.toolStripSeparator3.Size = New System.Drawing.Size(147, 6)
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Y Or System.Windows.Forms.Keys.Control
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.C Or System.Windows.Forms.Keys.Control
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.X Or System.Windows.Forms.Keys.Control
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(126, 6)
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.N Or System.Windows.Forms.Keys.Control
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.S Or System.Windows.Forms.Keys.Control
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(148, 6)
        '
        'tlbMain
        '
        Me.tlbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbbSendMail, Me.ToolStripSeparator8, Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.PrintToolStripButton, Me.toolStripSeparator6, Me.CutToolStripButton, Me.CopyToolStripButton, Me.PasteToolStripButton, Me.toolStripSeparator7, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton8, Me.ToolStripSeparator9, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator13, Me.ToolStripButton7, Me.tssbHelp, Me.mnuExtractEmailAddressesShortcut, Me.ToolStripButton9, Me.ToolStripSeparator10, Me.tbbHelp})
        Me.tlbMain.Location = New System.Drawing.Point(0, 24)
        Me.tlbMain.Name = "tlbMain"
        Me.tlbMain.Padding = New System.Windows.Forms.Padding(3, 0, 1, 0)
        Me.tlbMain.Size = New System.Drawing.Size(734, 25)
        Me.tlbMain.TabIndex = 18
        Me.tlbMain.Text = "ToolStrip1"
        '
        'tbbSendMail
        '
        Me.tbbSendMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbSendMail.Image = CType(resources.GetObject("tbbSendMail.Image"), System.Drawing.Image)
        Me.tbbSendMail.ImageTransparentColor = System.Drawing.Color.Black
        Me.tbbSendMail.Name = "tbbSendMail"
        Me.tbbSendMail.Size = New System.Drawing.Size(23, 22)
        Me.tbbSendMail.Text = "Send Mail"
        Me.tbbSendMail.ToolTipText = "Send Mail"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "New Contact List"
        Me.NewToolStripButton.ToolTipText = "New Contact List"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Open Contact List"
        Me.OpenToolStripButton.ToolTipText = "Open Contact List"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "Save Contact List"
        Me.SaveToolStripButton.ToolTipText = "Save Contact List"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "Print Contact List"
        Me.PrintToolStripButton.ToolTipText = "Print Contact List"
        '
        'toolStripSeparator6
        '
        Me.toolStripSeparator6.Name = "toolStripSeparator6"
        Me.toolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "Cut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "Paste"
        '
        'toolStripSeparator7
        '
        Me.toolStripSeparator7.Name = "toolStripSeparator7"
        Me.toolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Filter2
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Filter Contacts"
        Me.ToolStripButton1.ToolTipText = "Filter Contacts"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Find Contact"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "Show Only"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Add Contact"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Delete Contact"
        Me.ToolStripButton4.ToolTipText = "Delete Contact"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Attach File"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Add Signature"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportOutlookAddressBookShortcut, Me.mnuImportOutlookContactsShortcut, Me.mnuImportOutlookMessagesShortcut, Me.AddOutlookDistributionListToolStripMenuItem, Me.CreateOutlookDistributionListToolStripMenuItem})
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(29, 22)
        Me.ToolStripButton7.ToolTipText = "Outlook"
        '
        'mnuImportOutlookAddressBookShortcut
        '
        Me.mnuImportOutlookAddressBookShortcut.Image = My.Resources.AddressBook
        Me.mnuImportOutlookAddressBookShortcut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuImportOutlookAddressBookShortcut.Name = "mnuImportOutlookAddressBookShortcut"
        Me.mnuImportOutlookAddressBookShortcut.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookAddressBookShortcut.Text = "Import from Address Books"
        Me.mnuImportOutlookAddressBookShortcut.Visible = False
        '
        'mnuImportOutlookContactsShortcut
        '
        Me.mnuImportOutlookContactsShortcut.Image = CType(resources.GetObject("mnuImportOutlookContactsShortcut.Image"), System.Drawing.Image)
        Me.mnuImportOutlookContactsShortcut.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuImportOutlookContactsShortcut.Name = "mnuImportOutlookContactsShortcut"
        Me.mnuImportOutlookContactsShortcut.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookContactsShortcut.Text = "Import from Contacts"
        '
        'mnuImportOutlookMessagesShortcut
        '
        Me.mnuImportOutlookMessagesShortcut.Image = CType(resources.GetObject("mnuImportOutlookMessagesShortcut.Image"), System.Drawing.Image)
        Me.mnuImportOutlookMessagesShortcut.Name = "mnuImportOutlookMessagesShortcut"
        Me.mnuImportOutlookMessagesShortcut.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookMessagesShortcut.Text = "Import from Messages in a Folder"
        '
        'AddOutlookDistributionListToolStripMenuItem
        '
        Me.AddOutlookDistributionListToolStripMenuItem.Name = "AddOutlookDistributionListToolStripMenuItem"
        Me.AddOutlookDistributionListToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.AddOutlookDistributionListToolStripMenuItem.Text = "Add Outlook Distribution List"
        Me.AddOutlookDistributionListToolStripMenuItem.Visible = False
        '
        'CreateOutlookDistributionListToolStripMenuItem
        '
        Me.CreateOutlookDistributionListToolStripMenuItem.Image = My.Resources.SynchronizeList
        Me.CreateOutlookDistributionListToolStripMenuItem.Name = "CreateOutlookDistributionListToolStripMenuItem"
        Me.CreateOutlookDistributionListToolStripMenuItem.Size = New System.Drawing.Size(245, 22)
        Me.CreateOutlookDistributionListToolStripMenuItem.Text = "Create Outlook Distribution List"
        Me.CreateOutlookDistributionListToolStripMenuItem.Visible = False
        '
        'tssbHelp
        '
        Me.tssbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tssbHelp.Image = CType(resources.GetObject("tssbHelp.Image"), System.Drawing.Image)
        Me.tssbHelp.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.tssbHelp.Name = "tssbHelp"
        Me.tssbHelp.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.tssbHelp.Size = New System.Drawing.Size(32, 20)
        Me.tssbHelp.Text = "Help"
        '
        'mnuExtractEmailAddressesShortcut
        '
        Me.mnuExtractEmailAddressesShortcut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuExtractEmailAddressesShortcut.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExtractFromWebPageShortcut, Me.mnuExtractFromFileShortcut, Me.mnuExtractFromClipboardShortcut})
        Me.mnuExtractEmailAddressesShortcut.Image = CType(resources.GetObject("mnuExtractEmailAddressesShortcut.Image"), System.Drawing.Image)
        Me.mnuExtractEmailAddressesShortcut.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuExtractEmailAddressesShortcut.Name = "mnuExtractEmailAddressesShortcut"
        Me.mnuExtractEmailAddressesShortcut.Size = New System.Drawing.Size(29, 22)
        Me.mnuExtractEmailAddressesShortcut.ToolTipText = "Extract Email Addresses"
        '
        'mnuExtractFromWebPageShortcut
        '
        Me.mnuExtractFromWebPageShortcut.Name = "mnuExtractFromWebPageShortcut"
        Me.mnuExtractFromWebPageShortcut.Size = New System.Drawing.Size(267, 22)
        Me.mnuExtractFromWebPageShortcut.Text = "Extract Addresses From a Web Page"
        '
        'mnuExtractFromFileShortcut
        '
        Me.mnuExtractFromFileShortcut.Name = "mnuExtractFromFileShortcut"
        Me.mnuExtractFromFileShortcut.Size = New System.Drawing.Size(267, 22)
        Me.mnuExtractFromFileShortcut.Text = "Extract Addresses From a Text File"
        Me.mnuExtractFromFileShortcut.Visible = False
        '
        'mnuExtractFromClipboardShortcut
        '
        Me.mnuExtractFromClipboardShortcut.Name = "mnuExtractFromClipboardShortcut"
        Me.mnuExtractFromClipboardShortcut.Size = New System.Drawing.Size(267, 22)
        Me.mnuExtractFromClipboardShortcut.Text = "Extract Addresses From the Clipboard"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateFromATextFileToolStripMenuItem1, Me.CreateFromOutlookMessagesToolStripMenuItem1, Me.ProcessRemoveRequestsToolStripMenuItem1})
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        Me.ToolStripButton9.ToolTipText = "Mailing List"
        '
        'CreateFromATextFileToolStripMenuItem1
        '
        Me.CreateFromATextFileToolStripMenuItem1.Name = "CreateFromATextFileToolStripMenuItem1"
        Me.CreateFromATextFileToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.CreateFromATextFileToolStripMenuItem1.Text = "Create from a Text File"
        '
        'CreateFromOutlookMessagesToolStripMenuItem1
        '
        Me.CreateFromOutlookMessagesToolStripMenuItem1.Name = "CreateFromOutlookMessagesToolStripMenuItem1"
        Me.CreateFromOutlookMessagesToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.CreateFromOutlookMessagesToolStripMenuItem1.Text = "Create from Outlook Messages"
        '
        'ProcessRemoveRequestsToolStripMenuItem1
        '
        Me.ProcessRemoveRequestsToolStripMenuItem1.Name = "ProcessRemoveRequestsToolStripMenuItem1"
        Me.ProcessRemoveRequestsToolStripMenuItem1.Size = New System.Drawing.Size(233, 22)
        Me.ProcessRemoveRequestsToolStripMenuItem1.Text = "Process Remove Requests"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'tbbHelp
        '
        Me.tbbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbbHelp.Image = CType(resources.GetObject("tbbHelp.Image"), System.Drawing.Image)
        Me.tbbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbHelp.Name = "tbbHelp"
        Me.tbbHelp.Size = New System.Drawing.Size(23, 22)
        Me.tbbHelp.Text = "Help"
        '
        'mnuImportOutlookContacts
        '
        Me.mnuImportOutlookContacts.Image = CType(resources.GetObject("mnuImportOutlookContacts.Image"), System.Drawing.Image)
        Me.mnuImportOutlookContacts.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuImportOutlookContacts.Name = "mnuImportOutlookContacts"
        Me.mnuImportOutlookContacts.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookContacts.Text = "Import from Contacts"
        '
        'mnuImportOutlookAddressBook
        '
        Me.mnuImportOutlookAddressBook.Image = My.Resources.AddressBook
        Me.mnuImportOutlookAddressBook.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuImportOutlookAddressBook.Name = "mnuImportOutlookAddressBook"
        Me.mnuImportOutlookAddressBook.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookAddressBook.Text = "Import from Address Books"
        Me.mnuImportOutlookAddressBook.Visible = False
        '
        'mnuImportOutlookMessages
        '
        Me.mnuImportOutlookMessages.Image = CType(resources.GetObject("mnuImportOutlookMessages.Image"), System.Drawing.Image)
        Me.mnuImportOutlookMessages.Name = "mnuImportOutlookMessages"
        Me.mnuImportOutlookMessages.Size = New System.Drawing.Size(245, 22)
        Me.mnuImportOutlookMessages.Text = "Import from Messages in a Folder"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.toolStripSeparator, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.toolStripSeparator1, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.toolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(148, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PrintToolStripMenuItem.Text = "&Print"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Image = CType(resources.GetObject("PrintPreviewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintPreviewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Pre&view"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(148, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'mnuMain
        '
        Me.mnuMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEdit, Me.mnuView, Me.mnuInsert, Me.mnuTools, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(734, 24)
        Me.mnuMain.TabIndex = 19
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSend, Me.mnuSeparator4, Me.mnuNew, Me.mnuOpen, Me.mnuSave, Me.mnuSaveAs, Me.mnuPrint, Me._mnuSeparator0_0, Me.mnuNewMessage, Me.mnuOpenMessage, Me.mnuSaveMessage, Me.mnuSaveMessageAs, Me.mnuPrintMessage, Me._mnuSeparator_1, Me.mnuLastFileUsed_0, Me.mnuLastFileUsed_1, Me.mnuLastFileUsed_2, Me.mnuLastFileUsed_3, Me.mnuSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuSend
        '
        Me.mnuSend.Image = CType(resources.GetObject("mnuSend.Image"), System.Drawing.Image)
        Me.mnuSend.Name = "mnuSend"
        Me.mnuSend.Size = New System.Drawing.Size(196, 22)
        Me.mnuSend.Text = "Send &Mail"
        '
        'mnuSeparator4
        '
        Me.mnuSeparator4.Name = "mnuSeparator4"
        Me.mnuSeparator4.Size = New System.Drawing.Size(193, 6)
        '
        'mnuNew
        '
        Me.mnuNew.Image = CType(resources.GetObject("mnuNew.Image"), System.Drawing.Image)
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Size = New System.Drawing.Size(196, 22)
        Me.mnuNew.Text = "&New Contact List"
        '
        'mnuOpen
        '
        Me.mnuOpen.Image = CType(resources.GetObject("mnuOpen.Image"), System.Drawing.Image)
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpen.Text = "&Open Contact List"
        '
        'mnuSave
        '
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.Size = New System.Drawing.Size(196, 22)
        Me.mnuSave.Text = "&Save Contact List"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(196, 22)
        Me.mnuSaveAs.Text = "Save Contact List &As..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(196, 22)
        Me.mnuPrint.Text = "&Print Contact List..."
        '
        '_mnuSeparator0_0
        '
        Me._mnuSeparator0_0.Name = "_mnuSeparator0_0"
        Me._mnuSeparator0_0.Size = New System.Drawing.Size(193, 6)
        '
        'mnuNewMessage
        '
        Me.mnuNewMessage.Name = "mnuNewMessage"
        Me.mnuNewMessage.Size = New System.Drawing.Size(196, 22)
        Me.mnuNewMessage.Text = "New Message"
        '
        'mnuOpenMessage
        '
        Me.mnuOpenMessage.Name = "mnuOpenMessage"
        Me.mnuOpenMessage.Size = New System.Drawing.Size(196, 22)
        Me.mnuOpenMessage.Text = "Open Message"
        '
        'mnuSaveMessage
        '
        Me.mnuSaveMessage.Name = "mnuSaveMessage"
        Me.mnuSaveMessage.Size = New System.Drawing.Size(196, 22)
        Me.mnuSaveMessage.Text = "Save Message"
        '
        'mnuSaveMessageAs
        '
        Me.mnuSaveMessageAs.Name = "mnuSaveMessageAs"
        Me.mnuSaveMessageAs.Size = New System.Drawing.Size(196, 22)
        Me.mnuSaveMessageAs.Text = "Save Message As..."
        '
        'mnuPrintMessage
        '
        Me.mnuPrintMessage.Image = CType(resources.GetObject("mnuPrintMessage.Image"), System.Drawing.Image)
        Me.mnuPrintMessage.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuPrintMessage.Name = "mnuPrintMessage"
        Me.mnuPrintMessage.Size = New System.Drawing.Size(196, 22)
        Me.mnuPrintMessage.Text = "Print Message..."
        '
        '_mnuSeparator_1
        '
        Me._mnuSeparator_1.Name = "_mnuSeparator_1"
        Me._mnuSeparator_1.Size = New System.Drawing.Size(193, 6)
        '
        'mnuLastFileUsed_0
        '
        Me.mnuLastFileUsed_0.Name = "mnuLastFileUsed_0"
        Me.mnuLastFileUsed_0.Size = New System.Drawing.Size(196, 22)
        Me.mnuLastFileUsed_0.Text = "&1"
        Me.mnuLastFileUsed_0.Visible = False
        '
        'mnuLastFileUsed_1
        '
        Me.mnuLastFileUsed_1.Name = "mnuLastFileUsed_1"
        Me.mnuLastFileUsed_1.Size = New System.Drawing.Size(196, 22)
        Me.mnuLastFileUsed_1.Text = "&2"
        Me.mnuLastFileUsed_1.Visible = False
        '
        'mnuLastFileUsed_2
        '
        Me.mnuLastFileUsed_2.Name = "mnuLastFileUsed_2"
        Me.mnuLastFileUsed_2.Size = New System.Drawing.Size(196, 22)
        Me.mnuLastFileUsed_2.Text = "&3"
        Me.mnuLastFileUsed_2.Visible = False
        '
        'mnuLastFileUsed_3
        '
        Me.mnuLastFileUsed_3.Name = "mnuLastFileUsed_3"
        Me.mnuLastFileUsed_3.Size = New System.Drawing.Size(196, 22)
        Me.mnuLastFileUsed_3.Text = "&4"
        Me.mnuLastFileUsed_3.Visible = False
        '
        'mnuSeparator1
        '
        Me.mnuSeparator1.Name = "mnuSeparator1"
        Me.mnuSeparator1.Size = New System.Drawing.Size(193, 6)
        Me.mnuSeparator1.Visible = False
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(196, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuEdit
        '
        Me.mnuEdit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCut, Me.mnuCopy, Me.mnuPaste, Me.mnuSelectAll, Me.mnuDelete, Me.mnuSep, Me.mnuFind, Me.mnuRemoveDuplicates, Me.mnuClearList, Me.mnuSeparator2})
        Me.mnuEdit.Name = "mnuEdit"
        Me.mnuEdit.Size = New System.Drawing.Size(37, 20)
        Me.mnuEdit.Text = "&Edit"
        '
        'mnuCut
        '
        Me.mnuCut.Image = CType(resources.GetObject("mnuCut.Image"), System.Drawing.Image)
        Me.mnuCut.Name = "mnuCut"
        Me.mnuCut.Size = New System.Drawing.Size(224, 22)
        Me.mnuCut.Text = "Cu&t"
        '
        'mnuCopy
        '
        Me.mnuCopy.Image = CType(resources.GetObject("mnuCopy.Image"), System.Drawing.Image)
        Me.mnuCopy.Name = "mnuCopy"
        Me.mnuCopy.Size = New System.Drawing.Size(224, 22)
        Me.mnuCopy.Text = "&Copy"
        '
        'mnuPaste
        '
        Me.mnuPaste.Image = CType(resources.GetObject("mnuPaste.Image"), System.Drawing.Image)
        Me.mnuPaste.Name = "mnuPaste"
        Me.mnuPaste.Size = New System.Drawing.Size(224, 22)
        Me.mnuPaste.Text = "&Paste"
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.Size = New System.Drawing.Size(224, 22)
        Me.mnuSelectAll.Text = "Select &All"
        '
        'mnuDelete
        '
        Me.mnuDelete.Image = CType(resources.GetObject("mnuDelete.Image"), System.Drawing.Image)
        Me.mnuDelete.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(224, 22)
        Me.mnuDelete.Text = "&Delete"
        '
        'mnuSep
        '
        Me.mnuSep.Name = "mnuSep"
        Me.mnuSep.Size = New System.Drawing.Size(221, 6)
        '
        'mnuFind
        '
        Me.mnuFind.Image = CType(resources.GetObject("mnuFind.Image"), System.Drawing.Image)
        Me.mnuFind.Name = "mnuFind"
        Me.mnuFind.Size = New System.Drawing.Size(224, 22)
        Me.mnuFind.Text = "Find Contact"
        '
        'mnuRemoveDuplicates
        '
        Me.mnuRemoveDuplicates.Name = "mnuRemoveDuplicates"
        Me.mnuRemoveDuplicates.Size = New System.Drawing.Size(224, 22)
        Me.mnuRemoveDuplicates.Text = "&Remove Duplicate Addresses"
        '
        'mnuClearList
        '
        Me.mnuClearList.Name = "mnuClearList"
        Me.mnuClearList.Size = New System.Drawing.Size(224, 22)
        Me.mnuClearList.Text = "Clear Contact List"
        '
        'mnuSeparator2
        '
        Me.mnuSeparator2.Name = "mnuSeparator2"
        Me.mnuSeparator2.Size = New System.Drawing.Size(221, 6)
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFilter, Me.mnuShowOnly})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuFilter
        '
        Me.mnuFilter.Image = My.Resources.Filter2
        Me.mnuFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuFilter.Name = "mnuFilter"
        Me.mnuFilter.Size = New System.Drawing.Size(148, 22)
        Me.mnuFilter.Text = "&Filter..."
        '
        'mnuShowOnly
        '
        Me.mnuShowOnly.Image = CType(resources.GetObject("mnuShowOnly.Image"), System.Drawing.Image)
        Me.mnuShowOnly.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuShowOnly.Name = "mnuShowOnly"
        Me.mnuShowOnly.Size = New System.Drawing.Size(148, 22)
        Me.mnuShowOnly.Text = "&Show Only..."
        '
        'mnuInsert
        '
        Me.mnuInsert.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertAttachment, Me.mnuSignature, Me.ToolStripSeparator11, Me.mnuMergeFirstName, Me.mnuMergeLastName, Me.mnuMergeFullName, Me.mnuMergeEmail})
        Me.mnuInsert.Name = "mnuInsert"
        Me.mnuInsert.Size = New System.Drawing.Size(48, 20)
        Me.mnuInsert.Text = "&Insert"
        '
        'mnuInsertAttachment
        '
        Me.mnuInsertAttachment.Image = My.Resources.Attachment
        Me.mnuInsertAttachment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuInsertAttachment.Name = "mnuInsertAttachment"
        Me.mnuInsertAttachment.Size = New System.Drawing.Size(214, 22)
        Me.mnuInsertAttachment.Text = "&File Attachment..."
        '
        'mnuSignature
        '
        Me.mnuSignature.Image = CType(resources.GetObject("mnuSignature.Image"), System.Drawing.Image)
        Me.mnuSignature.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuSignature.Name = "mnuSignature"
        Me.mnuSignature.Size = New System.Drawing.Size(214, 22)
        Me.mnuSignature.Text = "&Signature"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(211, 6)
        '
        'mnuMergeFirstName
        '
        Me.mnuMergeFirstName.Name = "mnuMergeFirstName"
        Me.mnuMergeFirstName.Size = New System.Drawing.Size(214, 22)
        Me.mnuMergeFirstName.Text = "[FirstName] Merge Field"
        '
        'mnuMergeLastName
        '
        Me.mnuMergeLastName.Name = "mnuMergeLastName"
        Me.mnuMergeLastName.Size = New System.Drawing.Size(214, 22)
        Me.mnuMergeLastName.Text = "[LastName] Merge Field"
        '
        'mnuMergeFullName
        '
        Me.mnuMergeFullName.Name = "mnuMergeFullName"
        Me.mnuMergeFullName.Size = New System.Drawing.Size(214, 22)
        Me.mnuMergeFullName.Text = "[FullName] Merge Field"
        '
        'mnuMergeEmail
        '
        Me.mnuMergeEmail.Name = "mnuMergeEmail"
        Me.mnuMergeEmail.Size = New System.Drawing.Size(214, 22)
        Me.mnuMergeEmail.Text = "[EmailAddress] Merge Field"
        '
        'mnuTools
        '
        Me.mnuTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddAddress, Me.mnuDeleteAddress, Me.mnuImportEmailAddress, Me.mnuExtractEmailAddresses, Me.ToolStripMenuItem5, Me.mnuSep7, Me.mnuSettings})
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.Size = New System.Drawing.Size(44, 20)
        Me.mnuTools.Text = "Tools"
        '
        'mnuAddAddress
        '
        Me.mnuAddAddress.Image = CType(resources.GetObject("mnuAddAddress.Image"), System.Drawing.Image)
        Me.mnuAddAddress.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuAddAddress.Name = "mnuAddAddress"
        Me.mnuAddAddress.Size = New System.Drawing.Size(200, 22)
        Me.mnuAddAddress.Text = "&Add Contact..."
        '
        'mnuDeleteAddress
        '
        Me.mnuDeleteAddress.Image = My.Resources.Delete
        Me.mnuDeleteAddress.Name = "mnuDeleteAddress"
        Me.mnuDeleteAddress.Size = New System.Drawing.Size(200, 22)
        Me.mnuDeleteAddress.Text = "&Delete Contact"
        '
        'mnuImportEmailAddress
        '
        Me.mnuImportEmailAddress.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuImportOutlookAddressBook, Me.mnuImportOutlookContacts, Me.mnuImportOutlookMessages, Me.AddOutlookDistributionListToolStripMenuItem1, Me.CreateOutlookDistributionListToolStripMenuItem1})
        Me.mnuImportEmailAddress.Image = My.Resources.Outlook
        Me.mnuImportEmailAddress.Name = "mnuImportEmailAddress"
        Me.mnuImportEmailAddress.Size = New System.Drawing.Size(200, 22)
        Me.mnuImportEmailAddress.Text = "Outlook"
        '
        'AddOutlookDistributionListToolStripMenuItem1
        '
        Me.AddOutlookDistributionListToolStripMenuItem1.Name = "AddOutlookDistributionListToolStripMenuItem1"
        Me.AddOutlookDistributionListToolStripMenuItem1.Size = New System.Drawing.Size(245, 22)
        Me.AddOutlookDistributionListToolStripMenuItem1.Text = "Add Outlook Distribution List"
        Me.AddOutlookDistributionListToolStripMenuItem1.Visible = False
        '
        'CreateOutlookDistributionListToolStripMenuItem1
        '
        Me.CreateOutlookDistributionListToolStripMenuItem1.Image = My.Resources.SynchronizeList
        Me.CreateOutlookDistributionListToolStripMenuItem1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CreateOutlookDistributionListToolStripMenuItem1.Name = "CreateOutlookDistributionListToolStripMenuItem1"
        Me.CreateOutlookDistributionListToolStripMenuItem1.Size = New System.Drawing.Size(245, 22)
        Me.CreateOutlookDistributionListToolStripMenuItem1.Text = "Create Outlook Distribution List"
        Me.CreateOutlookDistributionListToolStripMenuItem1.Visible = False
        '
        'mnuExtractEmailAddresses
        '
        Me.mnuExtractEmailAddresses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExtractFromWebPage, Me.mnuExtractFromFile, Me.mnuExtractFromClipboard})
        Me.mnuExtractEmailAddresses.Image = CType(resources.GetObject("mnuExtractEmailAddresses.Image"), System.Drawing.Image)
        Me.mnuExtractEmailAddresses.ImageTransparentColor = System.Drawing.Color.White
        Me.mnuExtractEmailAddresses.Name = "mnuExtractEmailAddresses"
        Me.mnuExtractEmailAddresses.Size = New System.Drawing.Size(200, 22)
        Me.mnuExtractEmailAddresses.Text = "Extract Email Addresses"
        '
        'mnuExtractFromWebPage
        '
        Me.mnuExtractFromWebPage.Name = "mnuExtractFromWebPage"
        Me.mnuExtractFromWebPage.Size = New System.Drawing.Size(176, 22)
        Me.mnuExtractFromWebPage.Text = "From a Web Page"
        '
        'mnuExtractFromFile
        '
        Me.mnuExtractFromFile.Name = "mnuExtractFromFile"
        Me.mnuExtractFromFile.Size = New System.Drawing.Size(176, 22)
        Me.mnuExtractFromFile.Text = "From a Text File"
        Me.mnuExtractFromFile.Visible = False
        '
        'mnuExtractFromClipboard
        '
        Me.mnuExtractFromClipboard.Name = "mnuExtractFromClipboard"
        Me.mnuExtractFromClipboard.Size = New System.Drawing.Size(176, 22)
        Me.mnuExtractFromClipboard.Text = "From the Clipboard"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateFromATextFileToolStripMenuItem, Me.CreateFromOutlookMessagesToolStripMenuItem, Me.ProcessRemoveRequestsToolStripMenuItem})
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(200, 22)
        Me.ToolStripMenuItem5.Text = "Mailing List"
        '
        'CreateFromATextFileToolStripMenuItem
        '
        Me.CreateFromATextFileToolStripMenuItem.Name = "CreateFromATextFileToolStripMenuItem"
        Me.CreateFromATextFileToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.CreateFromATextFileToolStripMenuItem.Text = "Create from a Text File"
        '
        'CreateFromOutlookMessagesToolStripMenuItem
        '
        Me.CreateFromOutlookMessagesToolStripMenuItem.Name = "CreateFromOutlookMessagesToolStripMenuItem"
        Me.CreateFromOutlookMessagesToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.CreateFromOutlookMessagesToolStripMenuItem.Text = "Create from Outlook Messages"
        '
        'ProcessRemoveRequestsToolStripMenuItem
        '
        Me.ProcessRemoveRequestsToolStripMenuItem.Name = "ProcessRemoveRequestsToolStripMenuItem"
        Me.ProcessRemoveRequestsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ProcessRemoveRequestsToolStripMenuItem.Text = "Process Remove Requests"
        '
        'mnuSep7
        '
        Me.mnuSep7.Name = "mnuSep7"
        Me.mnuSep7.Size = New System.Drawing.Size(197, 6)
        '
        'mnuSettings
        '
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(200, 22)
        Me.mnuSettings.Text = "Settings..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpContents, Me.mnuHelpSearch, Me.mnuAbout, Me.mnuPSAWeb, Me.mnuRegSeparator, Me.mnuRegister})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpContents
        '
        Me.mnuHelpContents.Image = My.Resources.HelpContents1
        Me.mnuHelpContents.Name = "mnuHelpContents"
        Me.mnuHelpContents.Size = New System.Drawing.Size(207, 22)
        Me.mnuHelpContents.Text = "&Contents"
        '
        'mnuHelpSearch
        '
        Me.mnuHelpSearch.Image = My.Resources.HelpSearch
        Me.mnuHelpSearch.Name = "mnuHelpSearch"
        Me.mnuHelpSearch.Size = New System.Drawing.Size(207, 22)
        Me.mnuHelpSearch.Text = "&Search"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(207, 22)
        Me.mnuAbout.Text = "&About"
        '
        'mnuPSAWeb
        '
        Me.mnuPSAWeb.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGoHomePage, Me.mnuGoToOrder, Me.mnuGoSupport, Me.mnuSep10, Me.mnuGoFAQ, Me.mnuGoFeedback, Me.mnuGoToWhatsNew})
        Me.mnuPSAWeb.Name = "mnuPSAWeb"
        Me.mnuPSAWeb.Size = New System.Drawing.Size(207, 22)
        Me.mnuPSAWeb.Text = "BelveVik Apps on the &Web"
        '
        'mnuGoHomePage
        '
        Me.mnuGoHomePage.Name = "mnuGoHomePage"
        Me.mnuGoHomePage.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoHomePage.Text = "BelveVik Apps &Home Page"
        '
        'mnuGoToOrder
        '
        Me.mnuGoToOrder.Name = "mnuGoToOrder"
        Me.mnuGoToOrder.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoToOrder.Text = "&Ordering Information"
        '
        'mnuGoSupport
        '
        Me.mnuGoSupport.Name = "mnuGoSupport"
        Me.mnuGoSupport.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoSupport.Text = "Online &Support"
        '
        'mnuSep10
        '
        Me.mnuSep10.Name = "mnuSep10"
        Me.mnuSep10.Size = New System.Drawing.Size(217, 6)
        Me.mnuSep10.Visible = False
        '
        'mnuGoFAQ
        '
        Me.mnuGoFAQ.Name = "mnuGoFAQ"
        Me.mnuGoFAQ.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoFAQ.Text = "Frequently Asked &Questions"
        Me.mnuGoFAQ.Visible = False
        '
        'mnuGoFeedback
        '
        Me.mnuGoFeedback.Name = "mnuGoFeedback"
        Me.mnuGoFeedback.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoFeedback.Text = "Send &Feedback"
        Me.mnuGoFeedback.Visible = False
        '
        'mnuGoToWhatsNew
        '
        Me.mnuGoToWhatsNew.Name = "mnuGoToWhatsNew"
        Me.mnuGoToWhatsNew.Size = New System.Drawing.Size(220, 22)
        Me.mnuGoToWhatsNew.Text = "What's &New"
        Me.mnuGoToWhatsNew.Visible = False
        '
        'mnuRegSeparator
        '
        Me.mnuRegSeparator.Name = "mnuRegSeparator"
        Me.mnuRegSeparator.Size = New System.Drawing.Size(204, 6)
        '
        'mnuRegister
        '
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(207, 22)
        Me.mnuRegister.Text = "&Register Now"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.toolStripSeparator3, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.toolStripSeparator4, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.Z Or System.Windows.Forms.Keys.Control
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'stbMain
        '
        Me.stbMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statusLabel, Me.ToolStripStatusLabel1})
        Me.stbMain.Location = New System.Drawing.Point(0, 379)
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(734, 22)
        Me.stbMain.TabIndex = 20
        Me.stbMain.Text = "StatusStrip1"
        '
        'statusLabel
        '
        Me.statusLabel.Name = "statusLabel"
        Me.statusLabel.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.statusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = " "
        '
        'pnlMain
        '
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 49)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(734, 330)
        Me.pnlMain.TabIndex = 21
        '
        'pnlEmailSubject
        '
        Me.pnlEmailSubject.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlEmailSubject.Controls.Add(Me.txtEmailSubject)
        Me.pnlEmailSubject.Controls.Add(Me.lblEmailSubject)
        Me.pnlEmailSubject.Location = New System.Drawing.Point(0, 26)
        Me.pnlEmailSubject.Name = "pnlEmailSubject"
        Me.pnlEmailSubject.Padding = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.pnlEmailSubject.Size = New System.Drawing.Size(579, 24)
        Me.pnlEmailSubject.TabIndex = 6
        '
        'txtEmailSubject
        '
        Me.txtEmailSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailSubject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me.txtEmailSubject, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.txtEmailSubject.Location = New System.Drawing.Point(56, 1)
        Me.txtEmailSubject.MaxLength = 255
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.HelpProvider1.SetShowHelp(Me.txtEmailSubject, True)
        Me.txtEmailSubject.Size = New System.Drawing.Size(523, 20)
        Me.txtEmailSubject.TabIndex = 0
        '
        'lblEmailSubject
        '
        Me.lblEmailSubject.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblEmailSubject.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEmailSubject.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailSubject.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmailSubject.Location = New System.Drawing.Point(0, 1)
        Me.lblEmailSubject.Name = "lblEmailSubject"
        Me.lblEmailSubject.Size = New System.Drawing.Size(56, 19)
        Me.lblEmailSubject.TabIndex = 0
        Me.lblEmailSubject.Text = " Subject:"
        Me.lblEmailSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEmailBodyHeader
        '
        Me.pnlEmailBodyHeader.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.pnlEmailBodyHeader.Controls.Add(Me.pnlEmailSubject)
        Me.pnlEmailBodyHeader.Controls.Add(Me.picFileAttachments)
        Me.pnlEmailBodyHeader.Controls.Add(Me.lblMessage)
        Me.pnlEmailBodyHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmailBodyHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmailBodyHeader.Name = "pnlEmailBodyHeader"
        Me.pnlEmailBodyHeader.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.pnlEmailBodyHeader.Size = New System.Drawing.Size(582, 50)
        Me.pnlEmailBodyHeader.TabIndex = 3
        '
        'picFileAttachments
        '
        Me.picFileAttachments.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.picFileAttachments.BackColor = System.Drawing.SystemColors.Highlight
        Me.picFileAttachments.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picFileAttachments.Image = CType(resources.GetObject("picFileAttachments.Image"), System.Drawing.Image)
        Me.picFileAttachments.Location = New System.Drawing.Point(560, 0)
        Me.picFileAttachments.Name = "picFileAttachments"
        Me.HelpProvider1.SetShowHelp(Me.picFileAttachments, True)
        Me.picFileAttachments.Size = New System.Drawing.Size(22, 20)
        Me.picFileAttachments.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picFileAttachments.TabIndex = 4
        Me.picFileAttachments.TabStop = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblMessage.Location = New System.Drawing.Point(0, 0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Padding = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.lblMessage.Size = New System.Drawing.Size(582, 24)
        Me.lblMessage.TabIndex = 5
        Me.lblMessage.Text = " Message"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEmailBody
        '
        Me.pnlEmailBody.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlEmailBody.Controls.Add(Me.pnlEmailBodyHeader)
        Me.pnlEmailBody.Controls.Add(Me.Panel1)
        Me.pnlEmailBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlEmailBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmailBody.Name = "pnlEmailBody"
        Me.pnlEmailBody.Size = New System.Drawing.Size(582, 330)
        Me.pnlEmailBody.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtEmailBody)
        Me.Panel1.Location = New System.Drawing.Point(6, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(573, 271)
        Me.Panel1.TabIndex = 5
        '
        'txtEmailBody
        '
        Me.txtEmailBody.BackColor = System.Drawing.SystemColors.Control
        Me.txtEmailBody.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtEmailBody.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.HelpProvider1.SetHelpNavigator(Me.txtEmailBody, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.txtEmailBody.InnerText = Nothing
        Me.txtEmailBody.Location = New System.Drawing.Point(0, 0)
        Me.txtEmailBody.Margin = New System.Windows.Forms.Padding(0)
        Me.txtEmailBody.Name = "txtEmailBody"
        Me.HelpProvider1.SetShowHelp(Me.txtEmailBody, True)
        Me.txtEmailBody.Size = New System.Drawing.Size(571, 269)
        Me.txtEmailBody.TabIndex = 5
        '
        'imlMain
        '
        Me.imlMain.ImageStream = CType(resources.GetObject("imlMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMain.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMain.Images.SetKeyName(0, "")
        Me.imlMain.Images.SetKeyName(1, "")
        Me.imlMain.Images.SetKeyName(2, "")
        Me.imlMain.Images.SetKeyName(3, "")
        Me.imlMain.Images.SetKeyName(4, "")
        Me.imlMain.Images.SetKeyName(5, "")
        Me.imlMain.Images.SetKeyName(6, "")
        Me.imlMain.Images.SetKeyName(7, "")
        Me.imlMain.Images.SetKeyName(8, "")
        Me.imlMain.Images.SetKeyName(9, "")
        Me.imlMain.Images.SetKeyName(10, "")
        Me.imlMain.Images.SetKeyName(11, "")
        Me.imlMain.Images.SetKeyName(12, "")
        Me.imlMain.Images.SetKeyName(13, "")
        Me.imlMain.Images.SetKeyName(14, "")
        Me.imlMain.Images.SetKeyName(15, "")
        Me.imlMain.Images.SetKeyName(16, "")
        Me.imlMain.Images.SetKeyName(17, "")
        Me.imlMain.Images.SetKeyName(18, "")
        '
        'pnlMessage
        '
        Me.pnlMessage.Controls.Add(Me.pnlEmailBody)
        Me.pnlMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMessage.Location = New System.Drawing.Point(152, 49)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(582, 330)
        Me.pnlMessage.TabIndex = 23
        '
        'splMain
        '
        Me.splMain.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.splMain.Location = New System.Drawing.Point(150, 49)
        Me.splMain.Name = "splMain"
        Me.splMain.Size = New System.Drawing.Size(2, 330)
        Me.splMain.TabIndex = 25
        Me.splMain.TabStop = False
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
        '
        'txtFindAddress
        '
        Me.txtFindAddress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFindAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HelpProvider1.SetHelpNavigator(Me.txtFindAddress, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.txtFindAddress.Location = New System.Drawing.Point(38, 1)
        Me.txtFindAddress.MaxLength = 255
        Me.txtFindAddress.Name = "txtFindAddress"
        Me.HelpProvider1.SetShowHelp(Me.txtFindAddress, True)
        Me.txtFindAddress.Size = New System.Drawing.Size(112, 20)
        Me.txtFindAddress.TabIndex = 0
        Me.txtFindAddress.WordWrap = False
        '
        'pnlContactsGrid
        '
        Me.pnlContactsGrid.Controls.Add(Me.grdContacts)
        Me.pnlContactsGrid.Controls.Add(Me.pnlContactsHeader)
        Me.pnlContactsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlContactsGrid.Location = New System.Drawing.Point(0, 0)
        Me.pnlContactsGrid.Name = "pnlContactsGrid"
        Me.pnlContactsGrid.Size = New System.Drawing.Size(150, 330)
        Me.pnlContactsGrid.TabIndex = 3
        '
        'grdContacts
        '
        Me.grdContacts.AllowUserToDeleteRows = False
        Me.grdContacts.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
        Me.grdContacts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.grdContacts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdContacts.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.EmailColumnHeader, Me.FirstNameColumnHeader, Me.LastNameColumnHeader})
        Me.grdContacts.ContextMenuStrip = Me.mnuContactsContextMenu
        Me.grdContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdContacts.Location = New System.Drawing.Point(0, 50)
        Me.grdContacts.Margin = New System.Windows.Forms.Padding(0)
        Me.grdContacts.Name = "grdContacts"
        Me.grdContacts.RowHeadersWidth = 24
        Me.grdContacts.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.True
        Me.grdContacts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdContacts.Size = New System.Drawing.Size(150, 280)
        Me.grdContacts.TabIndex = 20
        '
        'Column1
        '
        Me.Column1.HeaderText = "ID"
        Me.Column1.MaxInputLength = 1056
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        Me.Column1.Width = 41
        '
        'EmailColumnHeader
        '
        Me.EmailColumnHeader.HeaderText = "Email Address"
        Me.EmailColumnHeader.MaxInputLength = 1056
        Me.EmailColumnHeader.MinimumWidth = 80
        Me.EmailColumnHeader.Name = "EmailColumnHeader"
        Me.EmailColumnHeader.Width = 101
        '
        'FirstNameColumnHeader
        '
        Me.FirstNameColumnHeader.HeaderText = "First Name"
        Me.FirstNameColumnHeader.MaxInputLength = 1056
        Me.FirstNameColumnHeader.MinimumWidth = 100
        Me.FirstNameColumnHeader.Name = "FirstNameColumnHeader"
        '
        'LastNameColumnHeader
        '
        Me.LastNameColumnHeader.HeaderText = "Last Name"
        Me.LastNameColumnHeader.MaxInputLength = 1056
        Me.LastNameColumnHeader.MinimumWidth = 100
        Me.LastNameColumnHeader.Name = "LastNameColumnHeader"
        '
        'mnuContactsContextMenu
        '
        Me.mnuContactsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuContactCutShortcut, Me.mnuContactCopyShortcut, Me.mnuContactPasteShortcut, Me.mnuContactDeleteShortcut, Me.mnuSelectAllShortcut, Me.ToolStripSeparator12, Me.mnuRemoveDuplicatesShortcut})
        Me.mnuContactsContextMenu.Name = "mnuContactsContextMenu"
        Me.mnuContactsContextMenu.Size = New System.Drawing.Size(225, 142)
        '
        'mnuContactCutShortcut
        '
        Me.mnuContactCutShortcut.Image = CType(resources.GetObject("mnuContactCutShortcut.Image"), System.Drawing.Image)
        Me.mnuContactCutShortcut.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuContactCutShortcut.Name = "mnuContactCutShortcut"
        Me.mnuContactCutShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuContactCutShortcut.Text = "Cut"
        '
        'mnuContactCopyShortcut
        '
        Me.mnuContactCopyShortcut.Image = CType(resources.GetObject("mnuContactCopyShortcut.Image"), System.Drawing.Image)
        Me.mnuContactCopyShortcut.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuContactCopyShortcut.Name = "mnuContactCopyShortcut"
        Me.mnuContactCopyShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuContactCopyShortcut.Text = "Copy"
        '
        'mnuContactPasteShortcut
        '
        Me.mnuContactPasteShortcut.Image = CType(resources.GetObject("mnuContactPasteShortcut.Image"), System.Drawing.Image)
        Me.mnuContactPasteShortcut.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuContactPasteShortcut.Name = "mnuContactPasteShortcut"
        Me.mnuContactPasteShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuContactPasteShortcut.Text = "Paste"
        '
        'mnuContactDeleteShortcut
        '
        Me.mnuContactDeleteShortcut.Image = CType(resources.GetObject("mnuContactDeleteShortcut.Image"), System.Drawing.Image)
        Me.mnuContactDeleteShortcut.ImageTransparentColor = System.Drawing.Color.FromArgb(238, 238, 238)
        Me.mnuContactDeleteShortcut.Name = "mnuContactDeleteShortcut"
        Me.mnuContactDeleteShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuContactDeleteShortcut.Text = "Delete"
        '
        'mnuSelectAllShortcut
        '
        Me.mnuSelectAllShortcut.Name = "mnuSelectAllShortcut"
        Me.mnuSelectAllShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuSelectAllShortcut.Text = "Select All"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(221, 6)
        '
        'mnuRemoveDuplicatesShortcut
        '
        Me.mnuRemoveDuplicatesShortcut.Name = "mnuRemoveDuplicatesShortcut"
        Me.mnuRemoveDuplicatesShortcut.Size = New System.Drawing.Size(224, 22)
        Me.mnuRemoveDuplicatesShortcut.Text = "Remove Duplicate Addresses"
        '
        'pnlContactsHeader
        '
        Me.pnlContactsHeader.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.pnlContactsHeader.Controls.Add(Me.pnlContactsFind)
        Me.pnlContactsHeader.Controls.Add(Me.lblContactsHeader)
        Me.pnlContactsHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContactsHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlContactsHeader.Name = "pnlContactsHeader"
        Me.pnlContactsHeader.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.pnlContactsHeader.Size = New System.Drawing.Size(150, 50)
        Me.pnlContactsHeader.TabIndex = 3
        '
        'pnlContactsFind
        '
        Me.pnlContactsFind.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlContactsFind.Controls.Add(Me.txtFindAddress)
        Me.pnlContactsFind.Controls.Add(Me.lblFindAddress)
        Me.pnlContactsFind.Location = New System.Drawing.Point(0, 26)
        Me.pnlContactsFind.Name = "pnlContactsFind"
        Me.pnlContactsFind.Padding = New System.Windows.Forms.Padding(0, 1, 0, 4)
        Me.pnlContactsFind.Size = New System.Drawing.Size(150, 24)
        Me.pnlContactsFind.TabIndex = 3
        '
        'lblFindAddress
        '
        Me.lblFindAddress.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lblFindAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFindAddress.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFindAddress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFindAddress.Location = New System.Drawing.Point(0, 1)
        Me.lblFindAddress.Name = "lblFindAddress"
        Me.lblFindAddress.Size = New System.Drawing.Size(38, 19)
        Me.lblFindAddress.TabIndex = 1
        Me.lblFindAddress.Text = " Find:"
        Me.lblFindAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContactsHeader
        '
        Me.lblContactsHeader.BackColor = System.Drawing.SystemColors.Highlight
        Me.lblContactsHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblContactsHeader.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactsHeader.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.lblContactsHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblContactsHeader.Name = "lblContactsHeader"
        Me.lblContactsHeader.Padding = New System.Windows.Forms.Padding(0, 3, 3, 3)
        Me.lblContactsHeader.Size = New System.Drawing.Size(150, 24)
        Me.lblContactsHeader.TabIndex = 2
        Me.lblContactsHeader.Text = " Contacts"
        Me.lblContactsHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlContacts
        '
        Me.pnlContacts.Controls.Add(Me.pnlContactsGrid)
        Me.pnlContacts.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlContacts.Location = New System.Drawing.Point(0, 49)
        Me.pnlContacts.Name = "pnlContacts"
        Me.pnlContacts.Size = New System.Drawing.Size(150, 330)
        Me.pnlContacts.TabIndex = 24
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem1.Text = "ToolStripMenuItem1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem2.Text = "ToolStripMenuItem2"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem3.Text = "ToolStripMenuItem3"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem4.Text = "ToolStripMenuItem4"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(734, 401)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.splMain)
        Me.Controls.Add(Me.pnlContacts)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.stbMain)
        Me.Controls.Add(Me.tlbMain)
        Me.Controls.Add(Me.mnuMain)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(74, 122)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PC iMail 2006 (unregistered)"
        Me.tlbMain.ResumeLayout(False)
        Me.tlbMain.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.stbMain.ResumeLayout(False)
        Me.stbMain.PerformLayout()
        Me.pnlEmailSubject.ResumeLayout(False)
        Me.pnlEmailSubject.PerformLayout()
        Me.pnlEmailBodyHeader.ResumeLayout(False)
        CType(Me.picFileAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEmailBody.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.mnuSeparator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMessage.ResumeLayout(False)
        CType(Me.mnuSeparator0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlContactsGrid.ResumeLayout(False)
        CType(Me.grdContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuContactsContextMenu.ResumeLayout(False)
        Me.pnlContactsHeader.ResumeLayout(False)
        Me.pnlContactsFind.ResumeLayout(False)
        Me.pnlContactsFind.PerformLayout()
        Me.pnlContacts.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub 'InitializeComponent

End Class 'frmMain
