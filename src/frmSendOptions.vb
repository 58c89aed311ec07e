Friend Class frmSendOptions

    Dim m_blnPassedValidation As Boolean = False

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If optSendNoDelay.Checked Then
            SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_WITH_DELAY, "False")
            m_blnSendWithDelay = False
            m_blnPassedValidation = True
        Else

            If txtNumMessages.Text = "" Then
                MsgBoxAPI("Please enter the number of messages to send at a time", MsgBoxStyle.Exclamation, Nothing)
                txtNumMessages.Focus()
                Exit Sub
            ElseIf txtNumSeconds.Text = "" Then
                MsgBoxAPI("Please enter the number of seconds", MsgBoxStyle.Exclamation, Nothing)
                txtNumSeconds.Focus()
                Exit Sub
            ElseIf Not Integer.TryParse(txtNumMessages.Text, 0) Then
                MsgBoxAPI("Please enter only whole numbers for the message count", MsgBoxStyle.Exclamation, Nothing)
                txtNumMessages.Focus()
                txtNumMessages.SelectAll()
                Exit Sub
            ElseIf Not Integer.TryParse(txtNumSeconds.Text, 0) Then
                MsgBoxAPI("Please enter only whole numbers for the seconds", MsgBoxStyle.Exclamation, Nothing)
                txtNumSeconds.Focus()
                txtNumSeconds.SelectAll()
                Exit Sub
            ElseIf Integer.Parse(txtNumMessages.Text) < 1 Then
                MsgBoxAPI("Please enter a number greater than 0", MsgBoxStyle.Exclamation, Nothing)
                txtNumMessages.Focus()
                txtNumMessages.SelectAll()
                Exit Sub
            ElseIf Integer.Parse(txtNumSeconds.Text) < 1 Then
                MsgBoxAPI("Please enter a number greater than 0", MsgBoxStyle.Exclamation, Nothing)
                txtNumSeconds.Focus()
                txtNumSeconds.SelectAll()
                Exit Sub
            Else

                'saves these variables
                SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_WITH_DELAY, "True")
                SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_NUM_MESSAGES, txtNumMessages.Text)
                SaveSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_NUM_SECONDS, txtNumSeconds.Text)

                ' The in-memory values are set together with the saved settings, so the current
                ' session uses them without reading the settings back.
                m_blnSendWithDelay = True
                m_iNumMessagesPerDelay = Integer.Parse(txtNumMessages.Text)
                m_iNumSecondsPerDelay = Integer.Parse(txtNumSeconds.Text)
                m_blnPassedValidation = True

            End If

        End If
        ' Mono raises FormClosing when the button sets DialogResult, before this handler runs, so
        ' a valid choice sets it again to close the dialog.
        If m_blnPassedValidation Then Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub frmSendOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A missing setting reads as "False", which selects no-delay. Only the delay branch loads
        ' the counts; otherwise the designer values 5 and 30 stay.
        If GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_WITH_DELAY, "False") = "False" Then
            'they don't want to send with delay
            optSendNoDelay.Checked = True
        Else
            'they DO want to send with delay . . .
            optSendWithDelay.Checked = True
            txtNumMessages.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_NUM_MESSAGES, "5")
            txtNumSeconds.Text = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_SEND_NUM_SECONDS, "60")
        End If

    End Sub

    Private Sub optSendNoDelay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSendNoDelay.CheckedChanged

        txtNumMessages.Enabled = False
        txtNumSeconds.Enabled = False

    End Sub

    Private Sub optSendWithDelay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSendWithDelay.CheckedChanged
        txtNumMessages.Enabled = True
        txtNumSeconds.Enabled = True
    End Sub

    Private Sub frmSendOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' OK's DialogResult closes the dialog, so cancelling here keeps it open when validation
        ' failed. Cancel and Escape return Cancel and still close. The form is used again for each
        ' send and, on Mono, this runs before cmdOK_Click, so the flag is cleared as the dialog
        ' closes: each use starts unvalidated.
        If Me.DialogResult = Windows.Forms.DialogResult.OK And Not m_blnPassedValidation Then
            e.Cancel = True
            Return
        End If
        m_blnPassedValidation = False

    End Sub
End Class
