<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendOptions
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

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.txtNumMessages = New System.Windows.Forms.TextBox
        Me.txtNumSeconds = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblSeconds = New System.Windows.Forms.Label
        Me.lblMessages = New System.Windows.Forms.Label
        Me.optSendWithDelay = New System.Windows.Forms.RadioButton
        Me.optSendNoDelay = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.HelpProvider1.SetHelpKeyword(Me.cmdCancel, "html\pcim88c3.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdCancel, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdCancel.Location = New System.Drawing.Point(237, 137)
        Me.cmdCancel.Name = "cmdCancel"
        Me.HelpProvider1.SetShowHelp(Me.cmdCancel, True)
        Me.cmdCancel.Size = New System.Drawing.Size(81, 22)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.HelpProvider1.SetHelpKeyword(Me.cmdOK, "html\pcim88c3.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.cmdOK, System.Windows.Forms.HelpNavigator.Topic)
        Me.cmdOK.Location = New System.Drawing.Point(149, 137)
        Me.cmdOK.Name = "cmdOK"
        Me.HelpProvider1.SetShowHelp(Me.cmdOK, True)
        Me.cmdOK.Size = New System.Drawing.Size(81, 22)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Line1.Location = New System.Drawing.Point(8, 125)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(309, 2)
        Me.Line1.TabIndex = 3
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
        Me.Label2.Size = New System.Drawing.Size(288, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "How would you like to send your messages?"
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "CysaNo.chm"
        '
        'txtNumMessages
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtNumMessages, "html\pcim88c3.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNumMessages, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtNumMessages.Location = New System.Drawing.Point(71, 50)
        Me.txtNumMessages.MaxLength = 255
        Me.txtNumMessages.Name = "txtNumMessages"
        Me.HelpProvider1.SetShowHelp(Me.txtNumMessages, True)
        Me.txtNumMessages.Size = New System.Drawing.Size(35, 20)
        Me.txtNumMessages.TabIndex = 1
        Me.txtNumMessages.Text = "5"
        '
        'txtNumSeconds
        '
        Me.HelpProvider1.SetHelpKeyword(Me.txtNumSeconds, "html\pcim88c3.htm")
        Me.HelpProvider1.SetHelpNavigator(Me.txtNumSeconds, System.Windows.Forms.HelpNavigator.Topic)
        Me.txtNumSeconds.Location = New System.Drawing.Point(206, 51)
        Me.txtNumSeconds.MaxLength = 255
        Me.txtNumSeconds.Name = "txtNumSeconds"
        Me.HelpProvider1.SetShowHelp(Me.txtNumSeconds, True)
        Me.txtNumSeconds.Size = New System.Drawing.Size(35, 20)
        Me.txtNumSeconds.TabIndex = 2
        Me.txtNumSeconds.Text = "30"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSeconds)
        Me.GroupBox1.Controls.Add(Me.txtNumSeconds)
        Me.GroupBox1.Controls.Add(Me.lblMessages)
        Me.GroupBox1.Controls.Add(Me.optSendWithDelay)
        Me.GroupBox1.Controls.Add(Me.optSendNoDelay)
        Me.GroupBox1.Controls.Add(Me.txtNumMessages)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 26)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(309, 85)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Location = New System.Drawing.Point(247, 54)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(52, 14)
        Me.lblSeconds.TabIndex = 6
        Me.lblSeconds.Text = "seconds."
        '
        'lblMessages
        '
        Me.lblMessages.AutoSize = True
        Me.lblMessages.Location = New System.Drawing.Point(112, 53)
        Me.lblMessages.Name = "lblMessages"
        Me.lblMessages.Size = New System.Drawing.Size(88, 14)
        Me.lblMessages.TabIndex = 4
        Me.lblMessages.Text = "messages every"
        '
        'optSendWithDelay
        '
        Me.optSendWithDelay.AutoSize = True
        Me.optSendWithDelay.Checked = True
        Me.optSendWithDelay.Location = New System.Drawing.Point(15, 52)
        Me.optSendWithDelay.Name = "optSendWithDelay"
        Me.optSendWithDelay.Size = New System.Drawing.Size(50, 18)
        Me.optSendWithDelay.TabIndex = 0
        Me.optSendWithDelay.TabStop = True
        Me.optSendWithDelay.Text = "Send"
        Me.optSendWithDelay.UseVisualStyleBackColor = True
        '
        'optSendNoDelay
        '
        Me.optSendNoDelay.AutoSize = True
        Me.optSendNoDelay.Location = New System.Drawing.Point(15, 19)
        Me.optSendNoDelay.Name = "optSendNoDelay"
        Me.optSendNoDelay.Size = New System.Drawing.Size(160, 18)
        Me.optSendNoDelay.TabIndex = 3
        Me.optSendNoDelay.Text = "Send them all with no delay."
        Me.optSendNoDelay.UseVisualStyleBackColor = True
        '
        'frmSendOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(326, 169)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpProvider1.SetHelpKeyword(Me, "html\pcim88c3.htm")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(12, 100)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSendOptions"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Send Options"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
    Friend WithEvents txtNumSeconds As System.Windows.Forms.TextBox
    Friend WithEvents lblMessages As System.Windows.Forms.Label
    Friend WithEvents optSendWithDelay As System.Windows.Forms.RadioButton
    Friend WithEvents optSendNoDelay As System.Windows.Forms.RadioButton
    Friend WithEvents txtNumMessages As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
#Region "Upgrade Support "
    Private Shared m_vb6FormDefInstance As frmSendOptions
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared Property DefInstance() As frmSendOptions
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSendOptions
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal value As frmSendOptions)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region
End Class
