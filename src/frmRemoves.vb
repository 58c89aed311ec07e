' A dialog that removes contacts either through a file-based routine or by searching Outlook
' messages for subject words, both carried out by ProgramCode. The chosen source and the subject
' text are stored with SaveSetting on OK and restored with GetSetting on Load. OK compares the
' contact row count before and after removal, reports the difference in the status bar and flags
' the list as changed if the main grid shrank. A shared default instance is created on demand and
' cleared when the form closes.
Option Strict Off
Option Explicit On
Friend Class frmRemoves
	Inherits System.Windows.Forms.Form

    Private Shared m_vb6FormDefInstance As frmRemoves
    Private Shared m_InitializingDefInstance As Boolean

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            ' The DefInstance getter sets this flag while it constructs, so that new object
            ' becomes the default instance.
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
        InitializeComponent()
    End Sub

    Public Shared Property DefInstance() As frmRemoves
        Get
            ' A closed form is disposed, so a fresh one is built here.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmRemoves()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmRemoves)
            m_vb6FormDefInstance = Value
        End Set
    End Property
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim intCount As Integer

        ' The count is taken before removal so the status text can show the difference: 120 rows
        ' before and 115 after gives "5 contacts removed."
        intCount = ProgramCode.GetContactRowCount
        If optRemoveFromFile.Checked Then
            SaveSetting(AppName, "MailingList", "RemoveFrom", "File")
            Me.Hide()
            ProgramCode.SetTopMost(False)
            ProgramCode.RemoveFromFile()
        Else
            SaveSetting(AppName, "MailingList", "RemoveFrom", "Outlook")

            ' An empty subject keeps the dialog open, and no settings are saved.
            If String.IsNullOrEmpty(Me.txtSubject.Text) Then
                Msg = ProgramCode.MsgBoxAPI("Please enter words to search for in each message's Subject.", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, Nothing)
                Me.txtSubject.Focus()
                Exit Sub
            End If
            Me.Hide()
            ProgramCode.SetTopMost(False)
            ProgramCode.RemoveFromOutlookMessages(txtSubject.Text)
        End If
        ' The subject is saved for both sources, so it is kept even when removing from a file.
        SaveSetting(AppName, "MailingList", "MessageSubject", txtSubject.Text)
        ProgramCode.SetStatusBarText((intCount - ProgramCode.GetContactRowCount) & " contacts removed.")

        With frmMain.grdContacts
            If .RowCount < intCount Then
                m_blnListDirty = True
            End If
        End With
        Close()
    End Sub
	
    Private Sub frmRemoves_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    End Sub
	
    Private Sub frmRemoves_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' "File" is the default, so the file option is selected when nothing has been saved yet.
        If GetSetting(AppName, "MailingList", "RemoveFrom", "File") = "File" Then
            optRemoveFromFile.Checked = True
        Else
            optRemoveFromOutlook.Checked = True
        End If
        txtSubject.Text = GetSetting(AppName, "MailingList", "MessageSubject", "Remove")
    End Sub

    Private Sub frmRemoves_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Closed
        ' Clearing the shared instance makes the next DefInstance access build a new form.
        DefInstance = Nothing
    End Sub

End Class
