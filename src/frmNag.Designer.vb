<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNag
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
    Public WithEvents lblTimesUsed As System.Windows.Forms.Label
    Public WithEvents lblRegAgreement As System.Windows.Forms.Label
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents cmdContinue As System.Windows.Forms.Button
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblApp = New System.Windows.Forms.Label
        Me.lblTimesUsed = New System.Windows.Forms.Label
        Me.lblRegAgreement = New System.Windows.Forms.Label
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.cmdContinue = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblApp
        '
        Me.lblApp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblApp.Location = New System.Drawing.Point(12, 12)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(376, 22)
        Me.lblApp.TabIndex = 0
        Me.lblApp.Text = "Evaluation Copy"
        '
        'lblTimesUsed
        '
        Me.lblTimesUsed.Location = New System.Drawing.Point(12, 44)
        Me.lblTimesUsed.Name = "lblTimesUsed"
        Me.lblTimesUsed.Size = New System.Drawing.Size(376, 32)
        Me.lblTimesUsed.TabIndex = 1
        '
        'lblRegAgreement
        '
        Me.lblRegAgreement.Location = New System.Drawing.Point(12, 84)
        Me.lblRegAgreement.Name = "lblRegAgreement"
        Me.lblRegAgreement.Size = New System.Drawing.Size(376, 44)
        Me.lblRegAgreement.TabIndex = 2
        '
        'cmdRegister
        '
        Me.cmdRegister.Location = New System.Drawing.Point(210, 138)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(86, 23)
        Me.cmdRegister.TabIndex = 4
        Me.cmdRegister.Text = "&Register..."
        '
        'cmdContinue
        '
        Me.cmdContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdContinue.Location = New System.Drawing.Point(302, 138)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.Size = New System.Drawing.Size(86, 23)
        Me.cmdContinue.TabIndex = 3
        Me.cmdContinue.Text = "&Continue"
        '
        'frmNag
        '
        Me.AcceptButton = Me.cmdContinue
        Me.CancelButton = Me.cmdContinue
        Me.ClientSize = New System.Drawing.Size(400, 173)
        Me.Controls.Add(Me.lblApp)
        Me.Controls.Add(Me.lblTimesUsed)
        Me.Controls.Add(Me.lblRegAgreement)
        Me.Controls.Add(Me.cmdContinue)
        Me.Controls.Add(Me.cmdRegister)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Please Register"
        Me.ResumeLayout(False)

    End Sub
End Class
