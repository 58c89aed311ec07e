Option Strict Off
Option Explicit On
''' <summary>
''' Holds the constants and shared state for the whole app: page addresses, file dialog titles,
''' send-form defaults, names for stored settings, merge tokens, contact column names and list box
''' message codes. Its Public fields are module-level, so every form reads and writes the same
''' flags, Outlook session objects and send-delay values. Nothing here runs by itself. SendMessage
''' lets callers pass the LB_ codes to a list box through its window handle.
''' </summary>
Module Globals
	'Constants used in the app.
	Public Const URL_PSA_BASE As String = "http://www.soltezo.com/"
	''' <summary>
	''' Each page address is joined from the base address and a page file name when the code
	''' compiles, so changing the base moves all five pages at once.
	''' </summary>
	Public Const URL_ORDER_PAGE As String = URL_PSA_BASE & "order.htm"
	Public Const URL_FAQ_PAGE As String = URL_PSA_BASE & "faq.htm"
	Public Const URL_SUPPORT_PAGE As String = URL_PSA_BASE & "support.htm"
	Public Const URL_FEEDBACK_PAGE As String = URL_PSA_BASE & "feedback.htm"
	Public Const URL_WHATSNEW_PAGE As String = URL_PSA_BASE & "whatsnew.htm"
	''' <summary>
	''' Titles for the open and save file dialogs. Save and save-as have separate titles, so the two
	''' cases can be told apart.
	''' </summary>
	Public Const FILE_OPEN_CONTACTS As String = "Open Contacts"
	Public Const FILE_OPEN_MESSAGE As String = "Open Message"
	Public Const FILE_OPEN_ATTACHMENT As String = "Open Attachment"
	Public Const FILE_SAVE_CONTACTS As String = "Save Contacts"
	Public Const FILE_SAVE_MESSAGE As String = "Save Message"
	Public Const FILE_SAVE_AS_CONTACTS As String = "Save Contacts As"
	Public Const FILE_SAVE_AS_MESSAGE As String = "Save Message As"
	'Constants for items on the send form.
	Public Const SETTING_MAIL_PRIORITY_LOW As Integer = -1
	''' <summary>
	''' Priority values run from low to high as -1, 0 and 1. Normal is zero, which is also the value
	''' of an Integer that was never set.
	''' </summary>
	Public Const SETTING_MAIL_PRIORITY_NORMAL As Integer = 0
	Public Const SETTING_MAIL_PRIORITY_HIGH As Integer = 1
	''' <summary>
	''' Mail format is a two-way choice: 1 means HTML and 0 means plain text.
	''' </summary>
	Public Const SETTING_MAIL_FORMAT_HTML As Integer = 1
	Public Const SETTING_MAIL_FORMAT_TEXT As Integer = 0
	''' <summary>
	''' The default font size is a String, so callers must convert it before using it as a number.
	''' </summary>
	Public Const SETTING_FONT_DEFAULT As String = "Arial"
	Public Const SETTING_FONT_DEFAULT_SIZE As String = "8"
	''' <summary>
	''' Default text for the merge setting. The BCC address has no default.
	''' </summary>
	Public Const SETTING_MERGE_DEFAULT As String = "Sir/Madam"
	Public Const SETTING_BCC_ADDRESS_DEFAULT As String = ""
	'Constants used for the combo boxes etc.
	Public Const LIST_MATCH_NOT_FOUND As Integer = -1
	''' <summary>
	''' Folder names group the stored keys below. Each REGKEY_ constant belongs to the folder named
	''' by its middle word; for example, REGKEY_SETTINGS_SENDER goes under Settings and
	''' REGKEY_FILES_LAST_PATH under Files.
	''' </summary>
	Public Const REGFOLDER_SETTINGS As String = "Settings"
	Public Const REGFOLDER_MENUS As String = "Menus"
	Public Const REGFOLDER_FILES As String = "Files"
	Public Const REGFOLDER_DIALOGS As String = "Dialogs"
	Public Const REGFOLDER_USER As String = "User"
	Public Const REGKEY_FILES_SIGNATURE As String = "Signature"
	Public Const REGKEY_FILES_SIGNATURE_ALWAYS_ADD As String = "AlwaysAddSignature"
	Public Const REGKEY_FILES_LAST_PATH As String = "LastPath"
	Public Const REGKEY_FILES_LAST_FILENAME As String = "LastFileName"
	Public Const REGKEY_DIALOGS_LIST_WIDTH As String = "ListW"
	Public Const REGKEY_DIALOGS_MAIN As String = "Main"
	Public Const REGKEY_DIALOGS_MAIN_LEFT As String = "MainL"
	Public Const REGKEY_DIALOGS_MAIN_TOP As String = "MainT"
	Public Const REGKEY_DIALOGS_MAIN_HEIGHT As String = "MainH"
	Public Const REGKEY_DIALOGS_MAIN_WIDTH As String = "MainW"
	Public Const REGKEY_DIALOGS_RIGHT As String = "Right"
	Public Const REGKEY_USER_NAME As String = "Name"
	Public Const REGKEY_USER_KEY As String = "Key"
	Public Const REGKEY_SETTINGS_SMTP_SERVER As String = "SMTPServer"
	Public Const REGKEY_SETTINGS_SMTP_USER As String = "SMTPUserName"
	Public Const REGKEY_SETTINGS_SMTP_PASSWORD As String = "SMTPPassword"
	Public Const REGKEY_SETTINGS_SENDER As String = "Sender"
	Public Const REGKEY_SETTINGS_ORGANIZATION As String = "Organization"
	Public Const REGKEY_SETTINGS_FROM As String = "From"
	Public Const REGKEY_SETTINGS_REPLY_TO As String = "ReplyTo"
	Public Const REGKEY_SETTINGS_MAIL_FORMAT As String = "MailFormat"
	Public Const REGKEY_SETTINGS_MAIL_PRIORITY As String = "Priority"
	Public Const REGKEY_SETTINGS_DUPLICATES As String = "Duplicates"
	Public Const REGKEY_SETTINGS_FONT_ADDRESSES As String = "AFont"
	Public Const REGKEY_SETTINGS_FONT_ADDRESSES_SIZE As String = "AFontSize"
	Public Const REGKEY_SETTINGS_FONT_MESSAGE As String = "MFont"
	Public Const REGKEY_SETTINGS_FONT_MESSAGE_SIZE As String = "MFontSize"
	Public Const REGKEY_SETTINGS_MERGE_DEFAULT As String = "DefaultMergeValue"
	Public Const REGKEY_SETTINGS_BCC_ADDRESS As String = "BccAddress"
	''' <summary>
	''' Stored versions of the three send-delay fields declared further down in this module.
	''' </summary>
	Public Const REGKEY_SETTINGS_SEND_WITH_DELAY As String = "SendWithDelay"
	Public Const REGKEY_SETTINGS_SEND_NUM_MESSAGES As String = "SendNumMessages"
	Public Const REGKEY_SETTINGS_SEND_NUM_SECONDS As String = "SendNumSeconds"
	Public Const REGKEY_MENUS_FIRST As String = "First"
	Public Const REGKEY_MENUS_SECOND As String = "Second"
	Public Const REGKEY_MENUS_THIRD As String = "Third"
	Public Const REGKEY_MENUS_FOURTH As String = "Fourth"
	''' <summary>
	''' Module fields last as long as the process and are shared by every form. A flag set in one
	''' place, such as a dirty flag, stays set for all code until something resets it.
	''' </summary>
	Public m_blnAlreadyStarted As Boolean
	Public m_blnMessageLoaded As Boolean
	Public m_blnListLoaded As Boolean
	Public CurrentListIndex As Integer
	Public m_blnListDirty As Boolean
	Public m_blnMessageDirty As Boolean
	Public CancelSend As Boolean
	Public CancelImport As Boolean
	Public CancelRemoveRequest As Boolean
	Public m_blnFileDialogCancelled As Boolean
	''' <summary>
	''' Both hold the button the user chose in a message box.
	''' </summary>
	Public Confirmation As MsgBoxResult
	Public Msg As MsgBoxResult
	''' <summary>
	''' Declared As Object, so calls on it are late-bound and checked only at run time.
	''' </summary>
	Public objRecipColl As Object ' Object
	Public m_blnImportCanceled As Boolean
	''' <summary>
	''' The Outlook application and namespace are kept here so one session can be reused across
	''' calls.
	''' </summary>
	Public m_OutlookApp As Outlook.Application
	Public m_OutlookNameSpace As Outlook.NameSpace
	''' <summary>
	''' Sending with a delay is off by default, and both counts start at zero.
	''' </summary>
	Public m_blnSendWithDelay As Boolean = False
	Public m_iNumMessagesPerDelay As Integer = 0
	Public m_iNumSecondsPerDelay As Integer = 0
	''' <summary>
	''' Bracketed tokens placed in message text. The brackets keep them apart from ordinary words.
	''' </summary>
	Public Const MERGE_FIRST_NAME As String = "[FirstName]"
	Public Const MERGE_LAST_NAME As String = "[LastName]"
	Public Const MERGE_FULL_NAME As String = "[FullName]"
	Public Const MERGE_EMAIL As String = "[EmailAddress]"
	'Column names for database.
	Public Const COLUMN_ID As String = "ID"
	''' <summary>
	''' Column names contain spaces, so they must match the data source text exactly.
	''' </summary>
	Public Const COLUMN_EMAIL_ADDRESS As String = "Email Address"
	Public Const COLUMN_FIRST_NAME As String = "First Name"
	Public Const COLUMN_LAST_NAME As String = "Last Name"
	Public Const MSG_SAVE_CONTACT_CHANGES As String = "Save contact list changes?"
	''' <summary>
	''' Win32 list box message codes, passed as the wMsg argument of SendMessage.
	''' </summary>
	Public Const LB_ADDFILE As Short = &H196s
	Public Const LB_ADDSTRING As Short = &H180s
	Public Const LB_CTLCODE As Short = 0
	Public Const LB_DELETESTRING As Short = &H182s
	Public Const LB_DIR As Short = &H18Ds
	''' <summary>
	''' LB_ERR and LB_ERRSPACE are return values, not messages. LB_ERR equals LIST_MATCH_NOT_FOUND;
	''' both are -1.
	''' </summary>
	Public Const LB_ERR As Short = -1
	Public Const LB_ERRSPACE As Short = -2
	Public Const LB_FINDSTRING As Short = &H18Fs
	Public Const LB_FINDSTRINGEXACT As Short = &H1A2s
	Public Const LB_GETANCHORINDEX As Short = &H19Ds
	Public Const LB_GETCARETINDEX As Short = &H19Fs
	Public Const LB_GETCOUNT As Short = &H18Bs
	Public Const LB_GETCURSEL As Short = &H188s
	Public Const LB_GETHORIZONTALEXTENT As Short = &H193s
	Public Const LB_GETITEMDATA As Short = &H199s
	Public Const LB_GETITEMHEIGHT As Short = &H1A1s
	Public Const LB_GETITEMRECT As Short = &H198s
	Public Const LB_GETLOCALE As Short = &H1A6s
	Public Const LB_GETSEL As Short = &H187s
	Public Const LB_GETSELCOUNT As Short = &H190s
	Public Const LB_GETSELITEMS As Short = &H191s
	Public Const LB_GETTEXT As Short = &H189s
	Public Const LB_GETTEXTLEN As Short = &H18As
	Public Const LB_GETTOPINDEX As Short = &H18Es
	Public Const LB_INSERTSTRING As Short = &H181s
	Public Const LB_RESETCONTENT As Short = &H184s
	Public Const LB_SELECTSTRING As Short = &H18Cs
	Public Const LB_SELITEMRANGE As Short = &H19Bs
	Public Const LB_SELITEMRANGEEX As Short = &H183s
	Public Const LB_SETANCHORINDEX As Short = &H19Cs
	Public Const LB_SETCARETINDEX As Short = &H19Es
	Public Const LB_SETCOLUMNWIDTH As Short = &H195s
	Public Const LB_SETCOUNT As Short = &H1A7s
	Public Const LB_SETCURSEL As Short = &H186s
	Public Const LB_SETHORIZONTALEXTENT As Short = &H194s
	Public Const LB_SETITEMDATA As Short = &H19As
	Public Const LB_SETITEMHEIGHT As Short = &H1A0s
	Public Const LB_SETLOCALE As Short = &H1A5s
	Public Const LB_SETSEL As Short = &H185s
	Public Const LB_SETTABSTOPS As Short = &H192s
	Public Const LB_SETTOPINDEX As Short = &H197s
	''' <summary>
	''' Help file name only, with no path.
	''' </summary>
	Public Const HELP_FILE_NAME As String = "CysaNo.chm"

	''' <summary>
	''' Uses the ANSI entry point, so a String lParam is marshalled as a pointer to ANSI text. This
	''' fits messages whose lParam is a string, such as LB_FINDSTRINGEXACT. What the return value
	''' means depends on the message, for example an item index or LB_ERR.
	''' </summary>
	Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As String) As Integer
End Module
