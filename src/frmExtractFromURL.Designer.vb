Partial Friend Class frmExtractFromURL
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdExtract As System.Windows.Forms.Button
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtURL As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdExtract = New System.Windows.Forms.Button
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtURL = New System.Windows.Forms.TextBox
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.SuspendLayout()
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HelpProvider1.SetHelpKeyword(Me.cmdCancel, "html\pcim88c3.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.cmdCancel, System.Windows.Forms.HelpNavigator.Topic)
		Me.cmdCancel.Location = New System.Drawing.Point(224, 80)
		Me.cmdCancel.Name = "cmdCancel"
		Me.HelpProvider1.SetShowHelp(Me.cmdCancel, True)
		Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		Me.cmdExtract.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExtract.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdExtract.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.cmdExtract.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdExtract.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExtract.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HelpProvider1.SetHelpKeyword(Me.cmdExtract, "html\pcim88c3.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.cmdExtract, System.Windows.Forms.HelpNavigator.Topic)
		Me.cmdExtract.Location = New System.Drawing.Point(136, 80)
		Me.cmdExtract.Name = "cmdExtract"
		Me.HelpProvider1.SetShowHelp(Me.cmdExtract, True)
		Me.cmdExtract.Size = New System.Drawing.Size(81, 22)
		Me.cmdExtract.TabIndex = 1
		Me.cmdExtract.Text = "Extract"
		Me.cmdExtract.UseVisualStyleBackColor = False
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Line1.Location = New System.Drawing.Point(8, 68)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(296, 2)
		Me.Line1.TabIndex = 3
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(288, 15)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "Enter the web page URL:"
		Me.HelpProvider1.SetHelpKeyword(Me.txtURL, "html\pcim88c3.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.txtURL, System.Windows.Forms.HelpNavigator.Topic)
		Me.txtURL.Location = New System.Drawing.Point(8, 32)
		Me.txtURL.MaxLength = 255
		Me.txtURL.Name = "txtURL"
		Me.HelpProvider1.SetShowHelp(Me.txtURL, True)
		Me.txtURL.Size = New System.Drawing.Size(296, 20)
		Me.txtURL.TabIndex = 0
		Me.txtURL.Text = "http://"
		Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
		Me.AcceptButton = Me.cmdExtract
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(313, 112)
		Me.Controls.Add(Me.txtURL)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdExtract)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label2)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpProvider1.SetHelpKeyword(Me, "")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(12, 100)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmExtractFromURL"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Extract Addresses From a Web Page"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region 
End Class
