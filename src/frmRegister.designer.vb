Partial Class frmRegister
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents cmdHelp As System.Windows.Forms.Button
    Public WithEvents txtRegName As System.Windows.Forms.TextBox
    Public WithEvents txtRegKey As System.Windows.Forms.TextBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblRegisterLink As System.Windows.Forms.LinkLabel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegister))
        Me.cmdHelp = New System.Windows.Forms.Button
        Me.txtRegName = New System.Windows.Forms.TextBox
        Me.txtRegKey = New System.Windows.Forms.TextBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.lblRegisterLink = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'cmdHelp
        '
        Me.cmdHelp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdHelp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdHelp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdHelp, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdHelp, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdHelp.Location = New System.Drawing.Point(240, 125)
        Me.cmdHelp.Name = "cmdHelp"
        Me.HelpProvider1.SetShowHelp(Me.cmdHelp, True)
        Me.cmdHelp.Size = New System.Drawing.Size(83, 22)
        Me.cmdHelp.TabIndex = 3
        Me.cmdHelp.Text = "&Help"
        Me.cmdHelp.UseVisualStyleBackColor = False
        '
        'txtRegName
        '
        Me.txtRegName.AcceptsReturn = True
        Me.txtRegName.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRegName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtRegName, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtRegName, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtRegName.Location = New System.Drawing.Point(104, 44)
        Me.txtRegName.MaxLength = 255
        Me.txtRegName.Name = "txtRegName"
        Me.HelpProvider1.SetShowHelp(Me.txtRegName, True)
        Me.txtRegName.Size = New System.Drawing.Size(219, 20)
        Me.txtRegName.TabIndex = 0
        '
        'txtRegKey
        '
        Me.txtRegKey.AcceptsReturn = True
        Me.txtRegKey.BackColor = System.Drawing.SystemColors.Window
        Me.txtRegKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRegKey.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.HelpProvider1.SetHelpKeyword(Me.txtRegKey, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtRegKey, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtRegKey.Location = New System.Drawing.Point(104, 72)
        Me.txtRegKey.MaxLength = 255
        Me.txtRegKey.Name = "txtRegKey"
        Me.HelpProvider1.SetShowHelp(Me.txtRegKey, True)
        Me.txtRegKey.Size = New System.Drawing.Size(81, 20)
        Me.txtRegKey.TabIndex = 1
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdClose, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdClose, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdClose.Location = New System.Drawing.Point(240, 153)
        Me.cmdClose.Name = "cmdClose"
        Me.HelpProvider1.SetShowHelp(Me.cmdClose, True)
        Me.cmdClose.Size = New System.Drawing.Size(83, 22)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.Text = "&Cancel"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdRegister
        '
        Me.cmdRegister.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRegister.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRegister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRegister.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegister.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdRegister, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdRegister, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdRegister.Location = New System.Drawing.Point(240, 73)
        Me.cmdRegister.Name = "cmdRegister"
        Me.HelpProvider1.SetShowHelp(Me.cmdRegister, True)
        Me.cmdRegister.Size = New System.Drawing.Size(83, 22)
        Me.cmdRegister.TabIndex = 2
        Me.cmdRegister.Text = "&Register"
        Me.cmdRegister.UseVisualStyleBackColor = False
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Line1.Location = New System.Drawing.Point(8, 112)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(315, 2)
        Me.Line1.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 21)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Registration Key:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 21)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Name:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(321, 29)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Please enter your name and registration key, exactly as they appear in the regis" & _
            "tration instructions you received via email."
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
        '
        'lblRegisterLink
        '
        Me.lblRegisterLink.BackColor = System.Drawing.SystemColors.Control
        Me.lblRegisterLink.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegisterLink.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.HelpProvider1.SetHelpKeyword(Me.lblRegisterLink, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.lblRegisterLink, System.Windows.Forms.HelpNavigator.Topic)
        Me.lblRegisterLink.Image = CType(resources.GetObject("lblRegisterLink.Image"), System.Drawing.Image)
        Me.lblRegisterLink.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblRegisterLink.Location = New System.Drawing.Point(11, 125)
        Me.lblRegisterLink.Name = "lblRegisterLink"
        Me.HelpProvider1.SetShowHelp(Me.lblRegisterLink, True)
        Me.lblRegisterLink.Size = New System.Drawing.Size(223, 46)
        Me.lblRegisterLink.TabIndex = 5
        Me.lblRegisterLink.TabStop = True
        Me.lblRegisterLink.Text = "Get a registration key delivered immediately"
        Me.lblRegisterLink.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'frmRegister
        '
        Me.AcceptButton = Me.cmdRegister
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(332, 183)
        Me.Controls.Add(Me.lblRegisterLink)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.txtRegName)
        Me.Controls.Add(Me.txtRegKey)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "html\pcim3bon.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Location = New System.Drawing.Point(15, 105)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
