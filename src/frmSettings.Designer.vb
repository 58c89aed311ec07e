<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSettings
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabSettings = New System.Windows.Forms.TabControl
        Me.tabPageGeneral = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkLoadDuplicates = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtBcc = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtDefaultMergeValue = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkAddSignature = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboSendPriority = New System.Windows.Forms.ComboBox
        Me.cboMessageFormats = New System.Windows.Forms.ComboBox
        Me.lblMessageFormat = New System.Windows.Forms.Label
        Me.txtSignature = New System.Windows.Forms.TextBox
        Me.lblSignature = New System.Windows.Forms.Label
        Me.tabPageMail = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSMTPServer = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtReplyTo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFrom = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOrganization = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSender = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.tabSettings.SuspendLayout()
        Me.tabPageGeneral.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabPageMail.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdOK, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdOK, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdOK.Location = New System.Drawing.Point(250, 334)
        Me.cmdOK.Name = "cmdOK"
        Me.HelpProvider1.SetShowHelp(Me.cmdOK, True)
        Me.cmdOK.Size = New System.Drawing.Size(81, 22)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdCancel, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdCancel, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdCancel.Location = New System.Drawing.Point(338, 334)
        Me.cmdCancel.Name = "cmdCancel"
        Me.HelpProvider1.SetShowHelp(Me.cmdCancel, True)
        Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.tabPageGeneral)
        Me.tabSettings.Controls.Add(Me.tabPageMail)
        Me.HelpProvider1.SetHelpKeyword(Me.tabSettings, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.tabSettings, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabSettings.Location = New System.Drawing.Point(8, 8)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.HelpProvider1.SetShowHelp(Me.tabSettings, True)
        Me.tabSettings.Size = New System.Drawing.Size(411, 318)
        Me.tabSettings.TabIndex = 6
        '
        'tabPageGeneral
        '
        Me.tabPageGeneral.BackColor = System.Drawing.SystemColors.Window
        Me.tabPageGeneral.Controls.Add(Me.GroupBox2)
        Me.tabPageGeneral.Controls.Add(Me.GroupBox1)
        Me.tabPageGeneral.Location = New System.Drawing.Point(4, 23)
        Me.tabPageGeneral.Name = "tabPageGeneral"
        Me.tabPageGeneral.Size = New System.Drawing.Size(403, 291)
        Me.tabPageGeneral.TabIndex = 0
        Me.tabPageGeneral.Text = "General"
        Me.tabPageGeneral.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkLoadDuplicates)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(0, 11)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(400, 56)
        Me.GroupBox2.TabIndex = 48
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Contacts"
        '
        'chkLoadDuplicates
        '
        Me.chkLoadDuplicates.BackColor = System.Drawing.SystemColors.Window
        Me.chkLoadDuplicates.Checked = True
        Me.chkLoadDuplicates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLoadDuplicates.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLoadDuplicates.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkLoadDuplicates.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadDuplicates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.chkLoadDuplicates, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.chkLoadDuplicates, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkLoadDuplicates.Location = New System.Drawing.Point(13, 27)
        Me.chkLoadDuplicates.Name = "chkLoadDuplicates"
        Me.HelpProvider1.SetShowHelp(Me.chkLoadDuplicates, True)
        Me.chkLoadDuplicates.Size = New System.Drawing.Size(381, 18)
        Me.chkLoadDuplicates.TabIndex = 52
        Me.chkLoadDuplicates.Text = "Remove duplicate addresses after loading contacts"
        Me.chkLoadDuplicates.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtBcc)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtDefaultMergeValue)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.chkAddSignature)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cboSendPriority)
        Me.GroupBox1.Controls.Add(Me.cboMessageFormats)
        Me.GroupBox1.Controls.Add(Me.lblMessageFormat)
        Me.GroupBox1.Controls.Add(Me.txtSignature)
        Me.GroupBox1.Controls.Add(Me.lblSignature)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.HelpProvider1.SetHelpKeyword(Me.GroupBox1, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.GroupBox1, System.Windows.Forms.HelpNavigator.Topic)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 73)
        Me.GroupBox1.Name = "GroupBox1"
        Me.HelpProvider1.SetShowHelp(Me.GroupBox1, True)
        Me.GroupBox1.Size = New System.Drawing.Size(400, 216)
        Me.GroupBox1.TabIndex = 47
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Message"
        '
        'txtBcc
        '
        Me.txtBcc.AcceptsReturn = True
        Me.txtBcc.BackColor = System.Drawing.SystemColors.Window
        Me.txtBcc.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBcc.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBcc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtBcc, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtBcc, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtBcc.Location = New System.Drawing.Point(120, 82)
        Me.txtBcc.MaxLength = 255
        Me.txtBcc.Name = "txtBcc"
        Me.HelpProvider1.SetShowHelp(Me.txtBcc, True)
        Me.txtBcc.Size = New System.Drawing.Size(274, 20)
        Me.txtBcc.TabIndex = 63
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "Bcc Address:"
        '
        'txtDefaultMergeValue
        '
        Me.txtDefaultMergeValue.AcceptsReturn = True
        Me.txtDefaultMergeValue.BackColor = System.Drawing.SystemColors.Window
        Me.txtDefaultMergeValue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDefaultMergeValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultMergeValue.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtDefaultMergeValue, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtDefaultMergeValue, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtDefaultMergeValue.Location = New System.Drawing.Point(120, 54)
        Me.txtDefaultMergeValue.MaxLength = 255
        Me.txtDefaultMergeValue.Name = "txtDefaultMergeValue"
        Me.HelpProvider1.SetShowHelp(Me.txtDefaultMergeValue, True)
        Me.txtDefaultMergeValue.Size = New System.Drawing.Size(274, 20)
        Me.txtDefaultMergeValue.TabIndex = 61
        Me.txtDefaultMergeValue.Text = "Sir/Madam"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(10, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 16)
        Me.Label13.TabIndex = 60
        Me.Label13.Text = "Default merge value:"
        '
        'chkAddSignature
        '
        Me.chkAddSignature.BackColor = System.Drawing.SystemColors.Window
        Me.chkAddSignature.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAddSignature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkAddSignature.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddSignature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.chkAddSignature, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.chkAddSignature, System.Windows.Forms.HelpNavigator.Topic)
        Me.chkAddSignature.Location = New System.Drawing.Point(120, 187)
        Me.chkAddSignature.Name = "chkAddSignature"
        Me.HelpProvider1.SetShowHelp(Me.chkAddSignature, True)
        Me.chkAddSignature.Size = New System.Drawing.Size(274, 18)
        Me.chkAddSignature.TabIndex = 59
        Me.chkAddSignature.Text = "Add signature to each new message."
        Me.chkAddSignature.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(260, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "Priority:"
        '
        'cboSendPriority
        '
        Me.cboSendPriority.BackColor = System.Drawing.SystemColors.Window
        Me.cboSendPriority.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSendPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSendPriority.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSendPriority.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.cboSendPriority, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cboSendPriority, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboSendPriority.Items.AddRange(New Object() {"High", "Normal", "Low"})
        Me.cboSendPriority.Location = New System.Drawing.Point(314, 22)
        Me.cboSendPriority.Name = "cboSendPriority"
        Me.HelpProvider1.SetShowHelp(Me.cboSendPriority, True)
        Me.cboSendPriority.Size = New System.Drawing.Size(80, 22)
        Me.cboSendPriority.TabIndex = 57
        '
        'cboMessageFormats
        '
        Me.cboMessageFormats.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboMessageFormats.BackColor = System.Drawing.SystemColors.Window
        Me.cboMessageFormats.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboMessageFormats.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMessageFormats.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMessageFormats.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.cboMessageFormats, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cboMessageFormats, System.Windows.Forms.HelpNavigator.Topic)
        Me.cboMessageFormats.Items.AddRange(New Object() {"HTML", "Plain Text"})
        Me.cboMessageFormats.Location = New System.Drawing.Point(120, 22)
        Me.cboMessageFormats.Name = "cboMessageFormats"
        Me.HelpProvider1.SetShowHelp(Me.cboMessageFormats, True)
        Me.cboMessageFormats.Size = New System.Drawing.Size(126, 22)
        Me.cboMessageFormats.TabIndex = 52
        '
        'lblMessageFormat
        '
        Me.lblMessageFormat.BackColor = System.Drawing.SystemColors.Window
        Me.lblMessageFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMessageFormat.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblMessageFormat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessageFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMessageFormat.Location = New System.Drawing.Point(10, 28)
        Me.lblMessageFormat.Name = "lblMessageFormat"
        Me.lblMessageFormat.Size = New System.Drawing.Size(104, 16)
        Me.lblMessageFormat.TabIndex = 51
        Me.lblMessageFormat.Text = "Mail sending format:"
        '
        'txtSignature
        '
        Me.txtSignature.AcceptsReturn = True
        Me.txtSignature.AcceptsTab = True
        Me.txtSignature.BackColor = System.Drawing.SystemColors.Window
        Me.txtSignature.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSignature.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignature.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtSignature, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtSignature, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtSignature.Location = New System.Drawing.Point(120, 110)
        Me.txtSignature.MaxLength = 0
        Me.txtSignature.Multiline = True
        Me.txtSignature.Name = "txtSignature"
        Me.txtSignature.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.HelpProvider1.SetShowHelp(Me.txtSignature, True)
        Me.txtSignature.Size = New System.Drawing.Size(274, 71)
        Me.txtSignature.TabIndex = 48
        Me.txtSignature.WordWrap = False
        '
        'lblSignature
        '
        Me.lblSignature.BackColor = System.Drawing.SystemColors.Window
        Me.lblSignature.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSignature.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblSignature.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSignature.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSignature.Location = New System.Drawing.Point(10, 113)
        Me.lblSignature.Name = "lblSignature"
        Me.lblSignature.Size = New System.Drawing.Size(80, 16)
        Me.lblSignature.TabIndex = 50
        Me.lblSignature.Text = "Signature:"
        '
        'tabPageMail
        '
        Me.tabPageMail.BackColor = System.Drawing.SystemColors.Window
        Me.tabPageMail.Controls.Add(Me.GroupBox4)
        Me.tabPageMail.Controls.Add(Me.GroupBox3)
        Me.tabPageMail.Location = New System.Drawing.Point(4, 23)
        Me.tabPageMail.Name = "tabPageMail"
        Me.tabPageMail.Size = New System.Drawing.Size(403, 291)
        Me.tabPageMail.TabIndex = 1
        Me.tabPageMail.Text = "Email Account"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox4.Controls.Add(Me.txtPassword)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtUserName)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.txtSMTPServer)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox4.Location = New System.Drawing.Point(0, 164)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(400, 116)
        Me.GroupBox4.TabIndex = 48
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Server Information"
        '
        'txtPassword
        '
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtPassword, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtPassword, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtPassword.Location = New System.Drawing.Point(131, 79)
        Me.txtPassword.MaxLength = 255
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.HelpProvider1.SetShowHelp(Me.txtPassword, True)
        Me.txtPassword.Size = New System.Drawing.Size(263, 20)
        Me.txtPassword.TabIndex = 53
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(11, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(117, 16)
        Me.Label12.TabIndex = 54
        Me.Label12.Text = "Password:"
        '
        'txtUserName
        '
        Me.txtUserName.AcceptsReturn = True
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtUserName, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtUserName, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtUserName.Location = New System.Drawing.Point(131, 51)
        Me.txtUserName.MaxLength = 255
        Me.txtUserName.Name = "txtUserName"
        Me.HelpProvider1.SetShowHelp(Me.txtUserName, True)
        Me.txtUserName.Size = New System.Drawing.Size(263, 20)
        Me.txtUserName.TabIndex = 51
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(11, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(117, 16)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "User Name:"
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.AcceptsReturn = True
        Me.txtSMTPServer.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMTPServer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSMTPServer.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMTPServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtSMTPServer, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtSMTPServer, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtSMTPServer.Location = New System.Drawing.Point(131, 23)
        Me.txtSMTPServer.MaxLength = 255
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.HelpProvider1.SetShowHelp(Me.txtSMTPServer, True)
        Me.txtSMTPServer.Size = New System.Drawing.Size(263, 20)
        Me.txtSMTPServer.TabIndex = 48
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(11, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 16)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Outgoing Mail (SMTP):"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Window
        Me.GroupBox3.Controls.Add(Me.txtReplyTo)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.txtFrom)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.txtOrganization)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtSender)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 11)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(400, 143)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Information"
        '
        'txtReplyTo
        '
        Me.txtReplyTo.AcceptsReturn = True
        Me.txtReplyTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtReplyTo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReplyTo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReplyTo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtReplyTo, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtReplyTo, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtReplyTo.Location = New System.Drawing.Point(131, 106)
        Me.txtReplyTo.MaxLength = 255
        Me.txtReplyTo.Name = "txtReplyTo"
        Me.HelpProvider1.SetShowHelp(Me.txtReplyTo, True)
        Me.txtReplyTo.Size = New System.Drawing.Size(263, 20)
        Me.txtReplyTo.TabIndex = 57
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(10, 114)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(117, 16)
        Me.Label9.TabIndex = 58
        Me.Label9.Text = "Reply Address:"
        '
        'txtFrom
        '
        Me.txtFrom.AcceptsReturn = True
        Me.txtFrom.BackColor = System.Drawing.SystemColors.Window
        Me.txtFrom.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFrom.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrom.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtFrom, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtFrom, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtFrom.Location = New System.Drawing.Point(131, 78)
        Me.txtFrom.MaxLength = 255
        Me.txtFrom.Name = "txtFrom"
        Me.HelpProvider1.SetShowHelp(Me.txtFrom, True)
        Me.txtFrom.Size = New System.Drawing.Size(263, 20)
        Me.txtFrom.TabIndex = 55
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(10, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 16)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Email Address:"
        '
        'txtOrganization
        '
        Me.txtOrganization.AcceptsReturn = True
        Me.txtOrganization.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrganization.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrganization.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrganization.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtOrganization, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtOrganization, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtOrganization.Location = New System.Drawing.Point(131, 50)
        Me.txtOrganization.MaxLength = 255
        Me.txtOrganization.Name = "txtOrganization"
        Me.HelpProvider1.SetShowHelp(Me.txtOrganization, True)
        Me.txtOrganization.Size = New System.Drawing.Size(263, 20)
        Me.txtOrganization.TabIndex = 53
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(10, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "Organization:"
        '
        'txtSender
        '
        Me.txtSender.AcceptsReturn = True
        Me.txtSender.BackColor = System.Drawing.SystemColors.Window
        Me.txtSender.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSender.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSender.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtSender, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtSender, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtSender.Location = New System.Drawing.Point(131, 22)
        Me.txtSender.MaxLength = 255
        Me.txtSender.Name = "txtSender"
        Me.HelpProvider1.SetShowHelp(Me.txtSender, True)
        Me.txtSender.Size = New System.Drawing.Size(263, 20)
        Me.txtSender.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 16)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Name:"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
        '
        'frmSettings
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(428, 363)
        Me.Controls.Add(Me.tabSettings)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "html\pcimSettings.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Location = New System.Drawing.Point(11, 97)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.tabSettings.ResumeLayout(False)
        Me.tabPageGeneral.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabPageMail.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

	End Sub
	Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents tabPageGeneral As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents cboMessageFormats As System.Windows.Forms.ComboBox
    Public WithEvents lblMessageFormat As System.Windows.Forms.Label
    Public WithEvents txtSignature As System.Windows.Forms.TextBox
    Public WithEvents lblSignature As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents cboSendPriority As System.Windows.Forms.ComboBox
    Friend WithEvents tabPageMail As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Public WithEvents txtSMTPServer As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtOrganization As System.Windows.Forms.TextBox
    Public WithEvents txtFrom As System.Windows.Forms.TextBox
    Public WithEvents txtReplyTo As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents chkLoadDuplicates As System.Windows.Forms.CheckBox
    Public WithEvents txtSender As System.Windows.Forms.TextBox
    Public WithEvents txtUserName As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents txtPassword As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents chkAddSignature As System.Windows.Forms.CheckBox
    Public WithEvents txtDefaultMergeValue As System.Windows.Forms.TextBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents txtBcc As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region
End Class
