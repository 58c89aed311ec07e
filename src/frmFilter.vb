Option Strict Off
Option Explicit On
Partial Friend Class frmFilter
	Inherits System.Windows.Forms.Form
	Public Sub New()
		MyBase.New()
		If m_vb6FormDefInstance Is Nothing Then
			If m_InitializingDefInstance Then
				m_vb6FormDefInstance = Me
			Else
				' A failure reading the entry point leaves the default instance unset.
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
	Private Shared m_vb6FormDefInstance As frmFilter
	Private Shared m_InitializingDefInstance As Boolean
	Public Shared Property DefInstance() As frmFilter
		Get
			' A disposed default is recreated, so reopening then starts with an empty filter.
			If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
				m_InitializingDefInstance = True
				m_vb6FormDefInstance = New frmFilter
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
	Private Sub cmdApplyFilter_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyFilter.Click
		' Empty input only shows a message; the dialog stays open and no contacts are removed.
		If txtFilter.Text = "" Then
			Msg = ProgramCode.MsgBoxAPI("Please enter text to filter.", MsgBoxStyle.Information, Nothing)
			Exit Sub
		End If
		' The button itself sets no DialogResult; setting it here ends the dialog, with the busy
		' cursor already on. (On Mono a modal dialog ended by Hide leaves the main window disabled.)
		ProgramCode.ShowHourGlass(True)
		DialogResult = System.Windows.Forms.DialogResult.OK
		ProgramCode.RemoveMatchingContacts(txtFilter.Text)
		ProgramCode.ShowHourGlass(False)
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub frmFilter_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
	End Sub
#End Region
    
    Private Sub frmFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtFilter.SelectAll()

    End Sub
End Class
