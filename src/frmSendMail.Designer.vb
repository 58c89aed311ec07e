Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Class frmSendMail
#Region "Windows Form Designer generated code "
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
	Public WithEvents cmdCancelSend As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblUpdate As System.Windows.Forms.Label
	Friend WithEvents picPercentBar As System.Windows.Forms.ProgressBar
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancelSend = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblUpdate = New System.Windows.Forms.Label
        Me.picPercentBar = New System.Windows.Forms.ProgressBar
        Me.SuspendLayout()
        '
        'cmdCancelSend
        '
        Me.cmdCancelSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancelSend.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelSend.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancelSend.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancelSend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCancelSend.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelSend.Location = New System.Drawing.Point(304, 80)
        Me.cmdCancelSend.Name = "cmdCancelSend"
        Me.cmdCancelSend.Size = New System.Drawing.Size(81, 22)
        Me.cmdCancelSend.TabIndex = 0
        Me.cmdCancelSend.Text = "Cancel"
        Me.cmdCancelSend.UseVisualStyleBackColor = False
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Line1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Line1.Location = New System.Drawing.Point(8, 66)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(377, 2)
        Me.Line1.TabIndex = 3
        '
        'lblUpdate
        '
        Me.lblUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.lblUpdate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblUpdate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUpdate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUpdate.Location = New System.Drawing.Point(10, 13)
        Me.lblUpdate.Name = "lblUpdate"
        Me.lblUpdate.Size = New System.Drawing.Size(375, 21)
        Me.lblUpdate.TabIndex = 1
        Me.lblUpdate.Text = "Loading contacts..."
        '
        'picPercentBar
        '
        Me.picPercentBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picPercentBar.Location = New System.Drawing.Point(8, 36)
        Me.picPercentBar.Maximum = 1000
        Me.picPercentBar.Name = "picPercentBar"
        Me.picPercentBar.Size = New System.Drawing.Size(377, 16)
        Me.picPercentBar.Step = 1
        Me.picPercentBar.TabIndex = 4
        '
        'frmSendMail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancelSend
        Me.ClientSize = New System.Drawing.Size(395, 112)
        Me.Controls.Add(Me.picPercentBar)
        Me.Controls.Add(Me.cmdCancelSend)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblUpdate)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(11, 101)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSendMail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sending Message To Each Contact..."
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
