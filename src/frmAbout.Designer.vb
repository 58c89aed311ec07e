<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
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
    Public WithEvents lblApp As System.Windows.Forms.Label
    Public WithEvents lblRegisteredTo As System.Windows.Forms.Label
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblApp = New System.Windows.Forms.Label
        Me.lblRegisteredTo = New System.Windows.Forms.Label
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblApp
        '
        Me.lblApp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApp.Location = New System.Drawing.Point(12, 12)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(316, 22)
        Me.lblApp.TabIndex = 0
        '
        'lblRegisteredTo
        '
        Me.lblRegisteredTo.Location = New System.Drawing.Point(12, 44)
        Me.lblRegisteredTo.Name = "lblRegisteredTo"
        Me.lblRegisteredTo.Size = New System.Drawing.Size(316, 32)
        Me.lblRegisteredTo.TabIndex = 1
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(150, 86)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(86, 23)
        Me.cmdRegister.TabIndex = 3
        Me.cmdRegister.Text = "&Register..."
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(242, 86)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(86, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdOK
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(340, 121)
        Me.Controls.Add(Me.lblApp)
        Me.Controls.Add(Me.lblRegisteredTo)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdRegister)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About PC iMail 2006"
        Me.ResumeLayout(False)

    End Sub
End Class
