<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRemoves
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.optRemoveFromOutlook = New System.Windows.Forms.RadioButton
		Me.optRemoveFromFile = New System.Windows.Forms.RadioButton
		Me.Line1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.txtSubject = New System.Windows.Forms.TextBox
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(185, 205)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(81, 22)
		Me.cmdOK.TabIndex = 0
		Me.cmdOK.Text = "OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCancel
		'
		Me.cmdCancel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.cmdCancel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(271, 205)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
		Me.cmdCancel.TabIndex = 1
		Me.cmdCancel.Text = "Cancel"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 66)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(333, 21)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "How you would like to process your remove requests?"
		'
		'optRemoveFromOutlook
		'
		Me.optRemoveFromOutlook.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.optRemoveFromOutlook.BackColor = System.Drawing.SystemColors.Control
		Me.optRemoveFromOutlook.Cursor = System.Windows.Forms.Cursors.Default
		Me.optRemoveFromOutlook.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optRemoveFromOutlook.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRemoveFromOutlook.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRemoveFromOutlook.Location = New System.Drawing.Point(19, 126)
		Me.optRemoveFromOutlook.Name = "optRemoveFromOutlook"
		Me.optRemoveFromOutlook.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optRemoveFromOutlook.Size = New System.Drawing.Size(329, 30)
		Me.optRemoveFromOutlook.TabIndex = 8
		Me.optRemoveFromOutlook.TabStop = True
		Me.optRemoveFromOutlook.Text = "From Outlook messages containing these words in the subject:"
		Me.optRemoveFromOutlook.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.optRemoveFromOutlook.UseVisualStyleBackColor = False
		'
		'optRemoveFromFile
		'
		Me.optRemoveFromFile.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.optRemoveFromFile.BackColor = System.Drawing.SystemColors.Control
		Me.optRemoveFromFile.Checked = True
		Me.optRemoveFromFile.Cursor = System.Windows.Forms.Cursors.Default
		Me.optRemoveFromFile.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.optRemoveFromFile.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optRemoveFromFile.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optRemoveFromFile.Location = New System.Drawing.Point(18, 90)
		Me.optRemoveFromFile.Name = "optRemoveFromFile"
		Me.optRemoveFromFile.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optRemoveFromFile.Size = New System.Drawing.Size(254, 30)
		Me.optRemoveFromFile.TabIndex = 7
		Me.optRemoveFromFile.TabStop = True
		Me.optRemoveFromFile.Text = "From a text file."
		Me.optRemoveFromFile.UseVisualStyleBackColor = False
		'
		'Line1
		'
		Me.Line1.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Line1.Location = New System.Drawing.Point(7, 194)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(345, 2)
		Me.Line1.TabIndex = 9
		'
		'Label2
		'
		Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
		Me.Label2.Location = New System.Drawing.Point(8, 9)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(344, 57)
		Me.Label2.TabIndex = 10
		Me.Label2.Text = "Members may request to be removed from your newsletter distribution list or to un" & _
			"subscribe from your mailing list.  You may also need to remove invalid addresses" & _
			" from your mailing list."
		'
		'txtSubject
		'
		Me.txtSubject.Anchor = ((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right)
		Me.txtSubject.Location = New System.Drawing.Point(34, 157)
		Me.txtSubject.Name = "txtSubject"
		Me.txtSubject.Size = New System.Drawing.Size(318, 20)
		Me.txtSubject.TabIndex = 11
		Me.txtSubject.Text = "Unsubscribe"
		'
		'frmRemoves
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.CancelButton = Me.cmdCancel
		Me.ClientSize = New System.Drawing.Size(360, 234)
		Me.Controls.Add(Me.txtSubject)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.optRemoveFromOutlook)
		Me.Controls.Add(Me.optRemoveFromFile)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(10, 97)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmRemoves"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Process Remove and Unsubscribe Requests"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents optRemoveFromOutlook As System.Windows.Forms.RadioButton
	Public WithEvents optRemoveFromFile As System.Windows.Forms.RadioButton
	Public WithEvents Line1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtSubject As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
#End Region
End Class
