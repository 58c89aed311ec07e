' Registration dialog that checks a typed name and key against a key computed from the name. On a
' match it marks the program registered, saves the name and key to the user settings and closes
' itself. If the main window is already loaded, it also updates the About box when that box is
' visible, or closes it otherwise, and removes the unregistered marker from the main window's
' title. A wrong key shows a warning and leaves the dialog open.
#Region " PC iMail Win32 "

Friend Class frmRegister
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Private Shared m_vb6FormDefInstance As frmRegister
    Private Shared m_InitializingDefInstance As Boolean

    ''' <exclude />
    Public Sub New()
        MyBase.New()
        ' Only the first instance becomes the shared default: either the one DefInstance is
        ' building, flagged by m_InitializingDefInstance, or one whose type is the entry point's
        ' declaring type; any exception from that lookup is swallowed.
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
#End Region

#Region "Upgrade Support "
    Public Shared Property DefInstance() As frmRegister
        Get
            ' A closed form is disposed and cannot be shown again, so a fresh instance replaces it
            ' here.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmRegister()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmRegister)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
		
	End Sub

	Private Sub cmdHelp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHelp.Click
		' Mono's help call for a topic does nothing, so on Unix the help file itself is opened.
		If Environment.OSVersion.Platform = PlatformID.Unix Then
			System.Windows.Forms.Help.ShowHelp(Me, "CysaNo.chm")
		Else
			System.Windows.Forms.Help.ShowHelp(Me, "CysaNo.chm", HelpNavigator.Topic, "html\pcim3bon.htm")
		End If
	End Sub

	Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click

        Dim sMsg, sName, sKey, sRegKey As String
		
		sName = txtRegName.Text
		sKey = txtRegKey.Text
		
		sRegKey = Compute_Reg_Key(sName)
		
		' Plain string equality, so the case and any surrounding spaces in the typed key must
		' match the computed key exactly.
		If sKey = sRegKey Then
			
            Registered = True
            RegisteredUser = sName

            Dim sRoot, sNewTitle, sTitle As String

            ' Same saves in both branches; only the loaded-app path also touches open windows.
            If AppLoaded Then
                ' user is registering from the "About" box
                If frmAbout.Visible Then

                    frmAbout.lblRegisteredTo.Text = "Registered to: " & RegisteredUser
                    frmAbout.lblApp.Text = "PC iMail 2006"
                    frmAbout.Text = "About PC iMail 2006"
                    frmAbout.cmdRegister.Visible = False

                Else

                    frmAbout.Close()

                End If

                sTitle = frmMain.Text

                ' Keeps the leading 13-character name and appends whatever follows the
                ' 28-character "name (unregistered)" prefix; e.g. a 35-character title becomes 13
                ' + 7 characters. The title must be at least 28 characters long, or Right gets a
                ' negative length.
                sRoot = Strings.Left(sTitle, Len("PC iMail 2006"))
                sNewTitle = Strings.Right(sTitle, Len(sTitle) - Len("PC iMail 2006 (unregistered)"))

                sTitle = sRoot & sNewTitle
                frmMain.Text = sTitle
                SaveSetting("CysaNo", "User", "Name", sName)
                SaveSetting("CysaNo", "User", "Key", sKey)
            Else
                ' user is registering from the logon screen
                SaveSetting("CysaNo", "User", "Name", sName)
                SaveSetting("CysaNo", "User", "Key", sKey)
            End If

            ' Closing only after the settings are saved means the dialog stays open if saving
            ' throws.
            Me.Close()
	
			
		Else
            sMsg = "Incomplete or incorrect registration information."
            Msg = MsgBoxAPI(sMsg, MsgBoxStyle.Exclamation, "PC iMail 2006 Registration Error")
        End If
			
	End Sub

    Private Sub frmRegister_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
    End Sub

    Private Sub lblRegisterLink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRegisterLink.Click
        Dim sLink As String

        sLink = "http://www.example-vendor.example/order.htm"
        GoToWebSite(sLink)

    End Sub
End Class

#End Region
