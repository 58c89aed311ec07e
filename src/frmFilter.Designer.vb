Partial Friend Class frmFilter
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
	Public WithEvents cmdApplyFilter As System.Windows.Forms.Button
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtFilter As System.Windows.Forms.TextBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdApplyFilter = New System.Windows.Forms.Button
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtFilter = New System.Windows.Forms.TextBox
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.SuspendLayout()
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HelpProvider1.SetHelpKeyword(Me.cmdCancel, "html\pcim2uno.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.cmdCancel, System.Windows.Forms.HelpNavigator.Topic)
		Me.cmdCancel.Location = New System.Drawing.Point(224, 80)
		Me.cmdCancel.Name = "cmdCancel"
		Me.HelpProvider1.SetShowHelp(Me.cmdCancel, True)
		Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
		Me.cmdCancel.TabIndex = 2
		Me.cmdCancel.Text = "Cancel"
		Me.cmdApplyFilter.BackColor = System.Drawing.SystemColors.Control
		Me.cmdApplyFilter.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdApplyFilter.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdApplyFilter.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdApplyFilter.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HelpProvider1.SetHelpKeyword(Me.cmdApplyFilter, "html\pcim2uno.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.cmdApplyFilter, System.Windows.Forms.HelpNavigator.Topic)
		Me.cmdApplyFilter.Location = New System.Drawing.Point(136, 80)
		Me.cmdApplyFilter.Name = "cmdApplyFilter"
		Me.HelpProvider1.SetShowHelp(Me.cmdApplyFilter, True)
		Me.cmdApplyFilter.Size = New System.Drawing.Size(81, 22)
		Me.cmdApplyFilter.TabIndex = 1
		Me.cmdApplyFilter.Text = "Apply Filter"
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Line1.Location = New System.Drawing.Point(8, 68)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(296, 2)
		Me.Line1.TabIndex = 3
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(288, 15)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "Remove all addresses that contain the following text:"
		Me.HelpProvider1.SetHelpKeyword(Me.txtFilter, "html\pcim2uno.htm")
		Me.HelpProvider1.SetHelpNavigator(Me.txtFilter, System.Windows.Forms.HelpNavigator.Topic)
		Me.txtFilter.Location = New System.Drawing.Point(8, 32)
		Me.txtFilter.MaxLength = 255
		Me.txtFilter.Name = "txtFilter"
		Me.HelpProvider1.SetShowHelp(Me.txtFilter, True)
		Me.txtFilter.Size = New System.Drawing.Size(296, 20)
		Me.txtFilter.TabIndex = 0
		Me.txtFilter.Text = ""
		Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
		Me.AcceptButton = Me.cmdApplyFilter
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(313, 112)
		Me.Controls.Add(Me.txtFilter)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdApplyFilter)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.Label1)
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.HelpProvider1.SetHelpKeyword(Me, "html\pcim2uno.htm")
		Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(10, 106)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmFilter"
		Me.HelpProvider1.SetShowHelp(Me, True)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Filter"
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#End Region 
End Class
