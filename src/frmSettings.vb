Option Strict Off
Option Explicit On
''' <summary>
''' Settings dialog that loads mail and general options from the application's stored settings into
''' its controls on Load, and writes them back only when OK is clicked.
''' </summary>
Friend Class frmSettings
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		' The first constructed instance can become the shared default instance that DefInstance
		' returns, so later DefInstance calls reuse this form.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' Any exception raised while inspecting the entry assembly is swallowed, so the
				' form still initializes but is not registered as the default instance.
				Try
					'For the start-up form, the first instance created is the default instance.
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
#Region "Upgrade Support "
	''' <summary>
	''' Shared default instance, created lazily by DefInstance or set by the constructor.
	''' </summary>
	Private Shared m_vb6FormDefInstance As frmSettings
	''' <summary>
	''' True only while DefInstance is constructing a form, which tells the constructor to register
	''' that new form unconditionally.
	''' </summary>
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSettings
		Get
			' A disposed instance, such as one that has been closed, is replaced by a fresh form,
			' so callers never receive a dead window.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSettings()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSettings)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	''' <summary>
	''' Closing here discards every edit, because settings are written only in cmdOK_Click.
	''' </summary>
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim lSendPriority As Integer
		
		Dim lMailFormat As Integer
		
		' CheckState is stored as its numeric value, so Checked is saved as "1" and Unchecked as
		' "0".
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_DUPLICATES, CStr(chkLoadDuplicates.CheckState))
		SaveSetting(AppName, REGFOLDER_SETTINGS, "AlwaysAddSignature", CStr(chkAddSignature.CheckState))
		' The signature flag is saved before it is read back, so this check sees the value just
		' chosen.
		If GetAlwaysAddSignatureSetting = 1 Then
			Call InsertSignature()
		End If
		
		' Combo positions map to priorities: 0 is high, 1 is normal, and any other index,
		' including -1 when nothing is selected, is saved as low.
		lSendPriority = cboSendPriority.SelectedIndex
		If lSendPriority = 0 Then
			SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_PRIORITY, CStr(SETTING_MAIL_PRIORITY_HIGH))
		ElseIf lSendPriority = 1 Then 
			SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_PRIORITY, CStr(SETTING_MAIL_PRIORITY_NORMAL))
		Else
			SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_PRIORITY, CStr(SETTING_MAIL_PRIORITY_LOW))
		End If
		
		' Only index 0 saves HTML; any other index, including -1, saves plain text.
		lMailFormat = cboMessageFormats.SelectedIndex
		If lMailFormat = 0 Then
			SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_FORMAT, CStr(SETTING_MAIL_FORMAT_HTML))
		Else
			SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_FORMAT, CStr(SETTING_MAIL_FORMAT_TEXT))
		End If
		
		SaveSetting(AppName, REGFOLDER_SETTINGS, "Signature", txtSignature.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_SERVER, txtSMTPServer.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_USER, txtUserName.Text)
		' The password goes through ProtectPassword before storage, and Load reverses it with
		' UnprotectPassword.
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_PASSWORD, ProtectPassword(txtPassword.Text))
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SENDER, txtSender.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_ORGANIZATION, txtOrganization.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_FROM, txtFrom.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_REPLY_TO, txtReplyTo.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_BCC_ADDRESS, txtBcc.Text)
		SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MERGE_DEFAULT, txtDefaultMergeValue.Text)
		
		' The form closes only after every value has been written.
		Me.Close()
	End Sub
	
	Private Sub frmSettings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.CenterToParent()
		Dim sDuplicates As String
		Dim lPriority As Integer
		
		Dim lMailFormat As Integer
		' With no stored value the duplicates box defaults to checked, because "1" converts to
		' Checked.
		sDuplicates = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_DUPLICATES, CStr(1))
		Dim sAlwaysSignature As String
		sAlwaysSignature = GetSetting(AppName, REGFOLDER_SETTINGS, "AlwaysAddSignature", CStr(0))
		' With Option Strict Off, the stored numeric string is implicitly converted back to a
		' CheckState value.
		chkLoadDuplicates.CheckState = sDuplicates
		txtSignature.Text = GetSetting(AppName, REGFOLDER_SETTINGS, "Signature", "")
		chkAddSignature.CheckState = sAlwaysSignature
		'Gets and sets the send priority..
		lPriority = CInt(Val(GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_PRIORITY, CStr(SETTING_MAIL_PRIORITY_HIGH))))
		' Val turns unreadable text into 0, so any value that matches neither high nor normal
		' selects the low entry.
		If lPriority = SETTING_MAIL_PRIORITY_HIGH Then
			cboSendPriority.SelectedIndex = 0
		ElseIf lPriority = SETTING_MAIL_PRIORITY_NORMAL Then  
			cboSendPriority.SelectedIndex = 1
		Else
			cboSendPriority.SelectedIndex = 2
		End If
		'Gets and the sends the mail format to the combobox..
		lMailFormat = CInt(Val(GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MAIL_FORMAT, CStr(SETTING_MAIL_FORMAT_HTML))))
		' A missing setting defaults to HTML; every other stored number shows the text format.
		If lMailFormat = SETTING_MAIL_FORMAT_HTML Then
			cboMessageFormats.SelectedIndex = 0
		Else
			cboMessageFormats.SelectedIndex = 1
		End If
		
		'Gets and sets the SMTPServer
		txtSMTPServer.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_SERVER, "")
		txtUserName.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_USER, "")
		txtPassword.Text = UnprotectPassword(GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SMTP_PASSWORD, ""))
		txtSender.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SENDER, "")
		txtOrganization.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_ORGANIZATION, "")
		txtFrom.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_FROM, "")
		txtReplyTo.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_REPLY_TO, "")
		' Unlike the other text fields, Bcc and the merge value fall back to defined defaults
		' instead of empty text.
		txtBcc.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_BCC_ADDRESS, SETTING_BCC_ADDRESS_DEFAULT)
		txtDefaultMergeValue.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_MERGE_DEFAULT, SETTING_MERGE_DEFAULT)
	End Sub
	''' <summary>
	''' Lets callers open the dialog with the mail tab already showing.
	''' </summary>
	Public Sub SelectMailTab()
		tabSettings.SelectTab(tabPageMail)
	End Sub
	Public Sub SelectGeneralTab()
		tabSettings.SelectTab(tabPageGeneral)
	End Sub
End Class
