' Declares the main window's controls and components as fields. These include a menu strip, a tool
' strip, a status strip, panels for the message subject and body, an HTML body editor, a contacts
' grid with a find box and a print document. Each control field and the print document field is
' Friend WithEvents, so event handlers attach through Handles clauses. Two Shared fields hold one
' form reference and one flag for the whole class rather than one per instance.
Imports CysaNo.CysaNoLib

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets any method marked Handles on these fields receive their events. Assigning a
    ''' new object to such a field moves those handlers from the old object to the new one, with no
    ''' explicit AddHandler or RemoveHandler calls.
    ''' </summary>
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ToolStrip owns its items through its Items collection, so the button and separator fields
    ''' below only reference those items. Removing an item from the strip does not clear its field.
    ''' </summary>
    Friend WithEvents tlbMain As System.Windows.Forms.ToolStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' As a MenuStrip, mnuMain hosts top-level ToolStripMenuItem entries, and each entry's
    ''' DropDownItems collection holds the items nested under it.
    ''' </summary>
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbMain As System.Windows.Forms.StatusStrip
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents pnlEmailSubject As System.Windows.Forms.Panel
    Friend WithEvents txtEmailSubject As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A HelpProvider adds HelpKeyword, HelpNavigator and HelpString extender properties to the
    ''' form's controls. It shows that help when the user presses F1 on a control that has them set.
    ''' </summary>
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents lblEmailSubject As System.Windows.Forms.Label
    Friend WithEvents pnlEmailBodyHeader As System.Windows.Forms.Panel
    Friend WithEvents picFileAttachments As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents pnlEmailBody As System.Windows.Forms.Panel
    ''' <summary>
    ''' MenuItemArray, from the VB6 compatibility library, groups menu items under one field and
    ''' indexes them by integer. A single handler on the array receives events for every item it
    ''' holds and can tell them apart by index.
    ''' </summary>
    Friend WithEvents mnuSeparator As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    ''' <summary>
    ''' An ImageList stores images that controls refer to by index or key. Every image in it is
    ''' scaled to its single ImageSize.
    ''' </summary>
    Friend WithEvents imlMain As System.Windows.Forms.ImageList
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    ''' <summary>
    ''' When the user drags a Splitter, it resizes the control docked just before it in the z-order.
    ''' Its docking and z-order relative to the panels therefore decide which panel grows or
    ''' shrinks.
    ''' </summary>
    Friend WithEvents splMain As System.Windows.Forms.Splitter
    Friend WithEvents mnuSeparator0 As Microsoft.VisualBasic.Compatibility.VB6.MenuItemArray
    Friend WithEvents mnuSend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuSeparator0_0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuPrintMessage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _mnuSeparator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlContacts As System.Windows.Forms.Panel
    Friend WithEvents pnlContactsGrid As System.Windows.Forms.Panel
    Friend WithEvents pnlContactsHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlContactsFind As System.Windows.Forms.Panel
    Friend WithEvents txtFindAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblFindAddress As System.Windows.Forms.Label
    Friend WithEvents lblContactsHeader As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, ToolStripButton7 is a ToolStripDropDownButton, so clicking it opens a
    ''' drop-down of its items rather than acting as a plain button.
    ''' </summary>
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportOutlookContactsShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportOutlookAddressBookShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportOutlookMessagesShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddOutlookDistributionListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateOutlookDistributionListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddOutlookDistributionListToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateOutlookDistributionListToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' statusLabel and ToolStripStatusLabel1 are ToolStripStatusLabel items. Setting their Text
    ''' property repaints the text without any explicit layout call.
    ''' </summary>
    Friend WithEvents statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMergeFirstName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMergeLastName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMergeFullName As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ContextMenuStrip appears on right-click only for controls whose ContextMenuStrip property
    ''' points to it. Cancelling its Opening event suppresses the menu.
    ''' </summary>
    Friend WithEvents mnuContactsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuContactCutShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContactCopyShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuContactDeleteShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMergeEmail As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' grdContacts is a DataGridView, and the four DataGridViewTextBoxColumn fields declared
    ''' further down are typed to serve as its columns. Cell lookups by column number use a column's
    ''' Index, not its field name.
    ''' </summary>
    Friend WithEvents grdContacts As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The message body editor is an HtmlEditorControl from an external library, not a TextBox,
    ''' despite the txt prefix.
    ''' </summary>
    Friend WithEvents txtEmailBody As Microsoft.ConsultingServices.HtmlEditor.HtmlEditorControl
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main part and DropDownItemClicked for its
    ''' list. Both tssbHelp and ToolStripButton9 use this type, so each handler must pick the event
    ''' for the part it serves.
    ''' </summary>
    Friend WithEvents tssbHelp As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tbbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuSelectAllShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuRemoveDuplicatesShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' The on-screen column order comes from each column's DisplayIndex, not from the order in
    ''' which these fields are declared.
    ''' </summary>
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EmailColumnHeader As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirstNameColumnHeader As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LastNameColumnHeader As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuContactPasteShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractEmailAddresses As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractFromWebPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractFromFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractFromClipboard As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' mnuExtractEmailAddressesShortcut is a ToolStripDropDownButton despite its mnu prefix, while
    ''' the three Shortcut fields after it are ordinary menu items.
    ''' </summary>
    Friend WithEvents mnuExtractEmailAddressesShortcut As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents mnuExtractFromWebPageShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractFromFileShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExtractFromClipboardShortcut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateFromATextFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateFromOutlookMessagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessRemoveRequestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents CreateFromATextFileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateFromOutlookMessagesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProcessRemoveRequestsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This field is Private and not WithEvents. An IContainer disposes every component added to it
    ''' when it is itself disposed.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because this field is Shared, one frmMain reference is held for the whole class rather than
    ''' per instance.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmMain
    ''' <summary>
    ''' This Shared Boolean holds one value for all instances and reads False until it is assigned.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    ''' <summary>
    ''' A PrintDocument raises BeginPrint, then PrintPage once per page for as long as the handler
    ''' sets HasMorePages to True, then EndPrint. WithEvents lets handlers on this field receive
    ''' those events.
    ''' </summary>
    Friend WithEvents m_PrinterDocumentAddresses As System.Drawing.Printing.PrintDocument
End Class
