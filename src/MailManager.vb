''' <summary>
''' The message that SendListMail builds: one subject and body for every recipient, merged per
''' recipient when it is sent.
''' </summary>
Public Class Message
    Public Subject As String
    Public Body As String
    ''' <summary>
    ''' Enumerated for every recipient in BuildMailMessage, so it must be a list, possibly empty,
    ''' and never Nothing.
    ''' </summary>
    Public Attachments As AttachmentList
End Class

Public Class Recipient
    ''' <summary>
    ''' Parsed by MailAddress as each message is built, so an empty or malformed address throws
    ''' there and ends the whole send.
    ''' </summary>
    Public EmailAddress As String
    Public FirstName As String
    Public LastName As String
End Class

Public Class RecipientList
    Inherits List(Of Recipient)
End Class

Public Class Attachment
    Public FilePath As String
End Class

Public Class AttachmentList
    Inherits List(Of Attachment)
End Class

''' <summary>
''' The SMTP server and the sender's details, as frmSettings stores them.
''' </summary>
Public Class Account
    Public SMTPServer As String
    ''' <summary>
    ''' An empty UserName means the client sends without credentials, and Password is then not read.
    ''' </summary>
    Public UserName As String
    Public Password As String
    Public Sender As String
    Public Organization As String
    ''' <summary>
    ''' From and Sender become the address and display name of the From header; when From is empty,
    ''' Sender is not used either.
    ''' </summary>
    Public From As String
    Public ReplyTo As String
End Class

''' <summary>
''' Sends the message to each recipient in order, one message each, through Account.SMTPServer.
''' Failures are thrown to the caller.
''' </summary>
Public Class MailManager
    Private m_Message As Message
    Private m_Recipients As RecipientList
    Private m_Account As Account
    Private m_Priority As Integer
    Private m_MailFormat As Integer
    Private m_SendWithDelay As Boolean
    ''' <summary>
    ''' Batch size for the pause. It must be above zero while SendWithDelay is on, because
    ''' MessageNumber Mod 0 throws.
    ''' </summary>
    Private m_NumMessagesPerDelay As Integer
    Private m_NumSecondsPerDelay As Integer

    ''' <summary>
    ''' MessageNumber counts from 1.
    ''' </summary>
    Public Event MessageSent(ByVal EmailAddress As String, ByVal MessageNumber As Long, ByVal TotalMessageCount As Long)

    Public Sub New(ByVal Message As Message, ByVal Recipients As RecipientList, ByVal Account As Account, ByVal Priority As Integer, _
                   ByVal MailFormat As Integer, ByVal SendWithDelay As Boolean, ByVal NumMessagesPerDelay As Integer, ByVal NumSecondsPerDelay As Integer)
        m_Message = Message
        m_Recipients = Recipients
        m_Account = Account
        m_Priority = Priority
        m_MailFormat = MailFormat
        m_SendWithDelay = SendWithDelay
        m_NumMessagesPerDelay = NumMessagesPerDelay
        m_NumSecondsPerDelay = NumSecondsPerDelay
    End Sub

    ''' <summary>
    ''' Stops before the next message once CancelSend is set. The window's messages run between
    ''' messages and during a delay, so frmSendMail's Cancel gets through.
    ''' </summary>
    Public Sub SendMessages()
        Dim MessageNumber As Long = 0
        ' Read once per send and added to every message, so each recipient's copy also goes to
        ' this address when it is set.
        Dim strBcc As String = GetSetting(AppName, REGFOLDER_SETTINGS, REGKEY_SETTINGS_BCC_ADDRESS, SETTING_BCC_ADDRESS_DEFAULT)

        ' One client serves all recipients and is disposed when the loop ends or a send throws.
        Using Client As New Net.Mail.SmtpClient(m_Account.SMTPServer)
            If m_Account.UserName <> "" Then
                Client.Credentials = New Net.NetworkCredential(m_Account.UserName, m_Account.Password)
            End If
            For Each Recipient As Recipient In m_Recipients
                System.Windows.Forms.Application.DoEvents()
                If CancelSend Then Exit For
                Using Mail As Net.Mail.MailMessage = BuildMailMessage(Recipient, strBcc)
                    Client.Send(Mail)
                End Using
                ' Counted only after Client.Send returns, so the event and the batch check count
                ' only messages the client accepted.
                MessageNumber += 1
                RaiseEvent MessageSent(Recipient.EmailAddress, MessageNumber, m_Recipients.Count)
                ' Pauses after each full batch, but not after the last message. With 10 per batch
                ' and 25 recipients, it waits after messages 10 and 20 but not after 25.
                If m_SendWithDelay AndAlso MessageNumber Mod m_NumMessagesPerDelay = 0 AndAlso MessageNumber < m_Recipients.Count Then
                    WaitForDelay()
                End If
            Next
        End Using
    End Sub

    Private Function BuildMailMessage(ByVal Recipient As Recipient, ByVal Bcc As String) As Net.Mail.MailMessage
        Dim Mail As New Net.Mail.MailMessage()
        If m_Account.From <> "" Then Mail.From = New Net.Mail.MailAddress(m_Account.From, m_Account.Sender)
        If m_Account.ReplyTo <> "" Then Mail.ReplyToList.Add(m_Account.ReplyTo)
        If m_Account.Organization <> "" Then Mail.Headers.Add("Organization", m_Account.Organization)
        Mail.To.Add(New Net.Mail.MailAddress(Recipient.EmailAddress))
        If Bcc <> "" Then Mail.Bcc.Add(Bcc)
        Mail.Subject = m_Message.Subject
        ' The body is merged for each recipient, while the subject is the same for all.
        Mail.Body = GetMergedMailMessage(m_Message.Body, Recipient.EmailAddress, Recipient.FirstName, Recipient.LastName)
        Mail.IsBodyHtml = (m_MailFormat = SETTING_MAIL_FORMAT_HTML)
        ' Any priority value other than the low and high settings falls to Normal.
        Select Case m_Priority
            Case SETTING_MAIL_PRIORITY_LOW
                Mail.Priority = Net.Mail.MailPriority.Low
            Case SETTING_MAIL_PRIORITY_HIGH
                Mail.Priority = Net.Mail.MailPriority.High
            Case Else
                Mail.Priority = Net.Mail.MailPriority.Normal
        End Select
        For Each File As Attachment In m_Message.Attachments
            ' Each attachment's file is opened here, once per recipient, so a missing path throws
            ' before that recipient's message is sent.
            Mail.Attachments.Add(New Net.Mail.Attachment(File.FilePath))
        Next
        Return Mail
    End Function

    Private Sub WaitForDelay()
        Dim EndTime As Date = Now.AddSeconds(m_NumSecondsPerDelay)
        ' Polls every 50 ms and pumps messages, so a Cancel click can set CancelSend and end the
        ' wait early. SendMessages then stops at its next check.
        Do While Now < EndTime And Not CancelSend
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
    End Sub
End Class
