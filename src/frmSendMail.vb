' Lets the user cancel a mail send: the Cancel button sets CancelSend to True and hides the form
' rather than closing it, so DefInstance keeps returning the same undisposed instance.
Option Strict Off
Option Explicit On
Imports System.windows.forms
Friend Class frmSendMail
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmSendMail
	Private Shared m_InitializingDefInstance As Boolean

	Dim OriginalParenthWnd As Integer

	Public Shared Property DefInstance() As frmSendMail
		Get
			' A new form is made only when none exists or the previous one was disposed.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSendMail()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSendMail)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub cmdCancelSend_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancelSend.Click
		CancelSend = True
		Me.Hide()
	End Sub

    Private Sub frmSendMail_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

    End Sub
End Class
