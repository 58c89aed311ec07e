' Find dialog that takes search text and, if it is not empty, shows the hourglass, marks the
' dialog OK, and passes the text to SelectMatchingContact; empty text gets an information message.
' A shared default instance is created on demand.
Option Strict Off
Option Explicit On
Friend Class frmFind
	Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()
		' Registers itself as the default only when none exists and either DefInstance is building
		' it or its type holds the entry point; any exception from that check is ignored.
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				Try
					If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
						m_vb6FormDefInstance = Me
					End If
				Catch
				End Try
			End If
		End If
		InitializeComponent()
	End Sub

	Private Shared m_vb6FormDefInstance As frmFind
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmFind
		Get
			' A disposed form is replaced, so DefInstance never returns one.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				' This flag lets the constructor store the new form as the default.
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmFind()
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set(ByVal Value As frmFind)
			m_vb6FormDefInstance = Value
		End Set
	End Property

	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdFind_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFind.Click
		If txtSearchCriteria.Text <> "" Then
			Call ShowHourGlass(True)
			' Ended through DialogResult: on Mono a modal dialog ended by Hide leaves the main
			' window disabled.
			Me.DialogResult = System.Windows.Forms.DialogResult.OK
			' The extra parentheses pass the text by value, so the callee cannot change the
			' textbox.
			Call SelectMatchingContact((txtSearchCriteria.Text))
			Call ShowHourGlass(False)
		Else
			Msg = MsgBoxAPI("Please enter text to search for.", MsgBoxStyle.Information, Nothing)
		End If
	End Sub
	
	Private Sub frmFind_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
		
	End Sub
	
	Private Sub frmFind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Typing then replaces the previous criteria.
		txtSearchCriteria.SelectAll()
	End Sub
End Class
