Option Strict Off
Option Explicit On
Friend Class frmSettings
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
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
	Private Shared m_vb6FormDefInstance As frmSettings
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmSettings
		Get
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
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim lSendPriority As Integer
		
		Dim lMailFormat As Integer
		
		SaveSetting("CysaNo", "Settings", "Duplicates", CStr(chkLoadDuplicates.CheckState))
		SaveSetting("CysaNo", "Settings", "AlwaysAddSignature", CStr(chkAddSignature.CheckState))
		If GetAlwaysAddSignatureSetting = 1 Then
			Call InsertSignature()
		End If
		
		lSendPriority = cboSendPriority.SelectedIndex
		If lSendPriority = 0 Then
			SaveSetting("CysaNo", "Settings", "Priority", CStr(1))
		ElseIf lSendPriority = 1 Then 
			SaveSetting("CysaNo", "Settings", "Priority", CStr(0))
		Else
			SaveSetting("CysaNo", "Settings", "Priority", CStr(- 1))
		End If
		
		lMailFormat = cboMessageFormats.SelectedIndex
		If lMailFormat = 0 Then
			SaveSetting("CysaNo", "Settings", "MailFormat", CStr(1))
		Else
			SaveSetting("CysaNo", "Settings", "MailFormat", CStr(0))
		End If
		
		SaveSetting("CysaNo", "Settings", "Signature", txtSignature.Text)
		SaveSetting("CysaNo", "Settings", "SMTPServer", txtSMTPServer.Text)
		SaveSetting("CysaNo", "Settings", "SMTPUserName", txtUserName.Text)
		SaveSetting("CysaNo", "Settings", "SMTPPassword", ProtectPassword(txtPassword.Text))
		SaveSetting("CysaNo", "Settings", "Sender", txtSender.Text)
		SaveSetting("CysaNo", "Settings", "Organization", txtOrganization.Text)
		SaveSetting("CysaNo", "Settings", "From", txtFrom.Text)
		SaveSetting("CysaNo", "Settings", "ReplyTo", txtReplyTo.Text)
		SaveSetting("CysaNo", "Settings", "BccAddress", txtBcc.Text)
		SaveSetting("CysaNo", "Settings", "DefaultMergeValue", txtDefaultMergeValue.Text)
		
		Me.Close()
	End Sub
	
	Private Sub frmSettings_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.CenterToParent()
		Dim sDuplicates As String
		Dim lPriority As Integer
		
		Dim lMailFormat As Integer
		sDuplicates = GetSetting("CysaNo", "Settings", "Duplicates", CStr(1))
		Dim sSignature As String = GetSetting("CysaNo", "Settings", "Signature", "")
		Dim sAlwaysSignature As String
		sAlwaysSignature = GetSetting("CysaNo", "Settings", "AlwaysAddSignature", CStr(0))
		chkLoadDuplicates.CheckState = CStr(sDuplicates)
		txtSignature.Text = sSignature
		chkAddSignature.CheckState = sAlwaysSignature
		'Gets and sets the send priority..
		lPriority = CInt(Val(GetSetting("CysaNo", "Settings", "Priority", "1")))
		If lPriority = 1 Then
			cboSendPriority.SelectedIndex = 0
		ElseIf lPriority = 0 Then  
			cboSendPriority.SelectedIndex = 1
		Else
			cboSendPriority.SelectedIndex = 2
		End If
		'Gets and the sends the mail format to the combobox..
		lMailFormat = CInt(Val(GetSetting("CysaNo", "Settings", "MailFormat", CStr(1))))
		If lMailFormat = 1 Then
			cboMessageFormats.SelectedIndex = 0
		Else
			cboMessageFormats.SelectedIndex = 1
		End If
		
		'Gets and sets the SMTPServer
		txtSMTPServer.Text = GetSetting("CysaNo", "Settings", "SMTPServer", "")
		txtUserName.Text = GetSetting("CysaNo", "Settings", "SMTPUserName", "")
		txtPassword.Text = UnprotectPassword(GetSetting("CysaNo", "Settings", "SMTPPassword", ""))
		txtSender.Text = GetSetting("CysaNo", "Settings", "Sender", "")
		txtOrganization.Text = GetSetting("CysaNo", "Settings", "Organization", "")
		txtFrom.Text = GetSetting("CysaNo", "Settings", "From", "")
		txtReplyTo.Text = GetSetting("CysaNo", "Settings", "ReplyTo", "")
		txtBcc.Text = GetSetting("CysaNo", "Settings", "BccAddress", "")
		Dim sDefaultMergeValue As String = GetSetting("CysaNo", "Settings", "DefaultMergeValue", "Sir/Madam")
		txtDefaultMergeValue.Text = sDefaultMergeValue
	End Sub
	Public Sub SelectMailTab()
		tabSettings.SelectTab(tabPageMail)
	End Sub
	Public Sub SelectGeneralTab()
		tabSettings.SelectTab(tabPageGeneral)
	End Sub
End Class
