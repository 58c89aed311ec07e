' A URL-entry dialog whose shared default instance is created on demand by DefInstance. Cancel
' closes the form, which disposes it, while Extract only hides it, so its entered text survives.
Option Strict Off
Option Explicit On
Partial Friend Class frmExtractFromURL
	Inherits System.Windows.Forms.Form
	Public Sub New()
		MyBase.New()
		' Only the first instance becomes the default, and only if it is built through DefInstance
		' or is the start-up form.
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
#Region "Upgrade Support "
	Private Shared m_vb6FormDefInstance As frmExtractFromURL
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmExtractFromURL
		Get
			' A form disposed by Close is replaced. The flag makes the constructor register the
			' new instance.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmExtractFromURL
				m_InitializingDefInstance = False
			End If
			DefInstance = m_vb6FormDefInstance
		End Get
		Set
			m_vb6FormDefInstance = Value
		End Set
	End Property
#End Region 
#Region "Windows Event Handlers"
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdExtract_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdExtract.Click
		' The form is hidden rather than closed, so DefInstance keeps returning this instance with
		' its URL.
		Me.Hide()
	End Sub
	
#End Region
    
    Private Sub frmExtractFromURL_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        With txtURL
            ' Selecting the old text lets typing replace it.
            .Focus()
            .SelectAll()
        End With
    End Sub
End Class
