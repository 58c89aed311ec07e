' Prompts for search text and filters the contacts by it: empty input only shows a message,
' otherwise the form hides, runs ShowOnlyMatchingContacts under the hourglass cursor and then
' closes.
Option Strict Off
Option Explicit On
Imports System.windows.forms
Friend Class frmSearch
	Inherits System.Windows.Forms.Form

	Private Shared m_vb6FormDefInstance As frmSearch
	Private Shared m_InitializingDefInstance As Boolean

	Public Shared Property DefInstance() As frmSearch
		Get
			' A disposed form cannot be shown again, so once this form has been closed the next
			' access builds a new one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' This flag is True only while the constructor runs.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmSearch()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmSearch)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
    Private Sub cmdSearch_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSearch.Click
        If txtShowOnly.Text = "" Then
            Msg = MsgBoxAPI("Please enter text to search for.", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        ShowHourGlass(True)
        ' The dialog is hidden first so it is off screen while the contacts are filtered.
        Me.Hide()
        Call ShowOnlyMatchingContacts(txtShowOnly.Text)
        ShowHourGlass(False)
        Me.Close()
    End Sub
    Private Sub frmSearch_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed

    End Sub
End Class
