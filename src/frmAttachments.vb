' Collects a list of file paths to attach. Add File asks for a path through GetFileLocation and
' appends it unless the list already holds a matching entry, while Delete File and Remove All take
' entries out. OK ends the modal dialog by setting DialogResult, and Cancel hides the form;
' neither one closes it. The list therefore lasts as long as the shared instance that DefInstance
' creates.
Option Strict Off
Option Explicit On
Friend Class frmAttachments
	Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmAttachments
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmAttachments
		Get
			' A disposed form is replaced by a new one, so after the form is closed the next
			' access starts with an empty list.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmAttachments()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmAttachments)
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region
	
	Private Sub cmdAddFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAddFile.Click
        Dim Index As Integer
        Dim lbItem As String
		
        lbItem = GetFileLocation(FILE_OPEN_ATTACHMENT, "Browse for attachment")
        ' An empty result adds nothing and shows no message.
        If lbItem <> "" Then
            ' FindStringExact ignores case, so "C:\a.txt" and "c:\A.TXT" count as the same
            ' attachment.
            Index = lstAttachments.FindStringExact(lbItem)
            If Index = System.Windows.Forms.ListBox.NoMatches Then
                lstAttachments.Items.Add(lbItem)
            Else
                Msg = MsgBoxAPI("This file has already been attached.", MsgBoxStyle.Information, Nothing)
            End If
        End If
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		' Hiding keeps the list as it is, so Cancel does not undo additions or deletions made
		' while the dialog was open.
		Me.Hide()
	End Sub

	Private Sub cmdDeleteFile_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteFile.Click
		DeleteItem(Me.lstAttachments)
	End Sub

	''' <summary>
	''' Ends the dialog through its DialogResult, which hides it without closing it: on Mono, a
	''' modal dialog ended by Hide leaves the main window disabled.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub
	
	Private Sub cmdRemoveAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRemoveAll.Click
		lstAttachments.Items.Clear()
	End Sub
	
	Private Sub lstAttachments_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs)
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Delete Then
            DeleteItem(Me.lstAttachments)
        End If

	End Sub
End Class
